' Routes fiscal printer requests to a per-brand driver object (DARUMA32, _ecfBema, ClassesEpson,
' ClassesSweda or _ecfElgin), chosen by an exact match on the ModeloECF string in a Select Case.
' Each public method calls frmClear("") first and then delegates the work to the selected driver.
' When a driver call fails, the driver's ExibeErro is copied into this class's RetornoErro field;
' when RetornaDadosUltimaZ succeeds, the driver's ExibeRetorno is copied into RetornoTexto.
' Callers read the Boolean result first and then consult those two fields. Exceptions are shown in
' a message box rather than rethrown.
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports ClassesSelleRioNet
Imports System.ServiceProcess
Imports SegurancaSelleRio

Partial Public Class ClassesFiscais

    ''' <summary>
    ''' Only five model names call a driver: DARUMA 600, the three BEMATECH MP25/MP2000/MP4200
    ''' names, EPSON, SWEDA MFD and ELGIN LOGGER. Every other listed name returns True without
    ''' touching a device. For example, "ZPM" yields True straight away, while "EPSON" yields
    ''' whatever ClassesEpson.EpsonCarregaRelatorioGerencialECF returns.
    ''' </summary>
    Public Function CarregaRelatorioGerencialECF(ByVal ModeloECF As String) As Boolean
        ' Starting at False means an exception thrown by a driver call leaves the result False,
        ' because the assignment inside that case never runs.
        CarregaRelatorioGerencialECF = False

        ' This call sits outside the Try, so any exception it raises propagates to the caller
        ' instead of reaching the message box.
        frmClear("")
        Try
            ' The match is on the whole string, so a model name spelled differently from these
            ' literals falls through to Case Else.
            Select Case ModeloECF
                Case "G-ECF"
                    CarregaRelatorioGerencialECF = True
                Case "DARUMA 345"
                    CarregaRelatorioGerencialECF = True
                Case "DARUMA 600"
                    If DARUMA32.DarumaCarregaRelatorioGerencialECF() Then
                        CarregaRelatorioGerencialECF = True
                    Else
                        CarregaRelatorioGerencialECF = False
                    End If
                Case "BEMATECH MP20"
                    CarregaRelatorioGerencialECF = True
                Case "BEMATECH RESTAURANTE"
                    CarregaRelatorioGerencialECF = True
                Case "BEMATECH MP25"
                    ' MP25, MP2000 and MP4200 all call the same _ecfBema method with no arguments.
                    ' The driver therefore receives no indication of which of the three models is
                    ' in use here, unlike in RetornaDadosUltimaZ.
                    If _ecfBema.BematechCarregaRelatorioGerencialECF() Then
                        CarregaRelatorioGerencialECF = True
                    Else
                        CarregaRelatorioGerencialECF = False
                    End If
                Case "BEMATECH MP2000"
                    If _ecfBema.BematechCarregaRelatorioGerencialECF() Then
                        CarregaRelatorioGerencialECF = True
                    Else
                        CarregaRelatorioGerencialECF = False
                    End If
                Case "BEMATECH MP4200"
                    If _ecfBema.BematechCarregaRelatorioGerencialECF() Then
                        CarregaRelatorioGerencialECF = True
                    Else
                        CarregaRelatorioGerencialECF = False
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonCarregaRelatorioGerencialECF() Then
                        CarregaRelatorioGerencialECF = True
                    Else
                        CarregaRelatorioGerencialECF = False
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaCarregaRelatorioGerencialECF() Then
                        CarregaRelatorioGerencialECF = True
                    Else
                        CarregaRelatorioGerencialECF = False
                    End If
                Case "ZPM"
                    CarregaRelatorioGerencialECF = True
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginCarregaRelatorioGerencialECF() Then
                        CarregaRelatorioGerencialECF = True
                    Else
                        CarregaRelatorioGerencialECF = False
                    End If
                ' Unknown models count as success in this method, whereas the two Retorna methods
                ' below report "MODELO NAO EXISTENTE" and return False.
                Case Else
                    CarregaRelatorioGerencialECF = True
            End Select
        Catch ex As Exception
            ' Nothing is written to RetornoErro on an exception, so the message box is the only
            ' trace of the failure.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The result starts as True, so AFRAC, G-ECF, DARUMA 345, DARUMA318 and ZPM return True
    ''' without any device call and without setting RetornoTexto. All optional parameters default to
    ''' "" or False, so a caller passing only the model and Caixa sends empty connection strings and
    ''' ComBD = False to the driver.
    ''' </summary>
    Public Function RetornaDadosUltimaZ(ByVal ModeloECF As String, ByVal Caixa As String, Optional ByVal Loja As String = "", Optional ByVal ConnR As String = "", Optional ByVal ConnL As String = "", Optional ByVal hrEmissao As String = "", Optional ByVal ComBD As Boolean = False, Optional ByVal SerieECF As String = "", Optional ByVal NumeroECF As String = "") As Boolean
        RetornaDadosUltimaZ = True

        frmClear("")
        Try
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345"

                Case "DARUMA 600"
                    ' The 0 and the two False literals are fixed for every model. SerieECF and
                    ' NumeroECF reach only the DARUMA32 and _ecfBema drivers; the Epson, Sweda and
                    ' Elgin calls take a shorter argument list without them.
                    If Not DARUMA32.DarumaRetornaUltimaZ(Caixa, Loja, ConnR, ConnL, hrEmissao, 0, ComBD, False, SerieECF, NumeroECF, False) Then
                        RetornaDadosUltimaZ = False
                        Me.RetornoErro = DARUMA32.ExibeErro
                        ' Exit Select skips the success assignment and the INI write, so the
                        ' "Gravou Mapa Resumo" flag is recorded only after a successful driver
                        ' call.
                        Exit Select
                    End If

                    RetornaDadosUltimaZ = True
                    ' RetornoTexto is filled only on the success path, so callers should read it
                    ' only after a True result.
                    Me.RetornoTexto = DARUMA32.ExibeRetorno

                    If ComBD Then
                        ' With ComBD True, the value "1" is written under section ECF at a fixed
                        ' INI path. Nothing in this method ever writes it back to another value.
                        Call ComCLS.WriteConfig("ECF", "Gravou Mapa Resumo", "1", "C:\ms\sellerionet\sellerionet.ini")
                    End If
                Case "DARUMA318"

                ' These three names share one branch. ModeloECF is passed as the last argument so
                ' the common driver receives the actual model name.
                Case "BEMATECH MP20", "BEMATECH RESTAURANTE", "BEMATECH MP25"
                    If Not _ecfBema.BematechRetornaUltimaZ(Caixa, Loja, ConnR, ConnL, hrEmissao, 0, ComBD, False, SerieECF, NumeroECF, False, ModeloECF) Then
                        RetornaDadosUltimaZ = False
                        Me.RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    End If

                    RetornaDadosUltimaZ = True
                    Me.RetornoTexto = _ecfBema.ExibeRetorno

                    If ComBD Then
                        Call ComCLS.WriteConfig("ECF", "Gravou Mapa Resumo", "1", "C:\ms\sellerionet\sellerionet.ini")
                    End If
                ' This branch and the MP4200 one below repeat the grouped BEMATECH branch above,
                ' with the same call and arguments.
                Case "BEMATECH MP2000"
                    If Not _ecfBema.BematechRetornaUltimaZ(Caixa, Loja, ConnR, ConnL, hrEmissao, 0, ComBD, False, SerieECF, NumeroECF, False, ModeloECF) Then
                        RetornaDadosUltimaZ = False
                        Me.RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    End If

                    RetornaDadosUltimaZ = True
                    Me.RetornoTexto = _ecfBema.ExibeRetorno

                    If ComBD Then
                        Call ComCLS.WriteConfig("ECF", "Gravou Mapa Resumo", "1", "C:\ms\sellerionet\sellerionet.ini")
                    End If
                Case "BEMATECH MP4200"
                    If Not _ecfBema.BematechRetornaUltimaZ(Caixa, Loja, ConnR, ConnL, hrEmissao, 0, ComBD, False, SerieECF, NumeroECF, False, ModeloECF) Then
                        RetornaDadosUltimaZ = False
                        Me.RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    End If

                    RetornaDadosUltimaZ = True
                    Me.RetornoTexto = _ecfBema.ExibeRetorno

                    If ComBD Then
                        Call ComCLS.WriteConfig("ECF", "Gravou Mapa Resumo", "1", "C:\ms\sellerionet\sellerionet.ini")
                    End If
                Case "EPSON"
                    ' This call takes nine arguments: the same leading values as the Daruma call,
                    ' minus SerieECF and NumeroECF.
                    If Not ClassesEpson.EpsonRetornaUltimaZ(Caixa, Loja, ConnR, ConnL, hrEmissao, 0, ComBD, False, False) Then
                        RetornaDadosUltimaZ = False
                        Me.RetornoErro = ClassesEpson.ExibeErro
                        Exit Select
                    End If

                    RetornaDadosUltimaZ = True
                    Me.RetornoTexto = ClassesEpson.ExibeRetorno

                    If ComBD Then
                        Call ComCLS.WriteConfig("ECF", "Gravou Mapa Resumo", "1", "C:\ms\sellerionet\sellerionet.ini")
                    End If
                Case "SWEDA MFD"
                    ' This branch follows the same pattern as EPSON: copy the error and stop on
                    ' failure; otherwise copy the text and optionally write the INI flag.
                    If Not ClassesSweda.SwedaRetornaUltimaZ(Caixa, Loja, ConnR, ConnL, hrEmissao, 0, ComBD, False, False) Then
                        RetornaDadosUltimaZ = False
                        Me.RetornoErro = ClassesSweda.ExibeErro
                        Exit Select
                    End If

                    RetornaDadosUltimaZ = True
                    Me.RetornoTexto = ClassesSweda.ExibeRetorno

                    If ComBD Then
                        Call ComCLS.WriteConfig("ECF", "Gravou Mapa Resumo", "1", "C:\ms\sellerionet\sellerionet.ini")
                    End If
                Case "ZPM"

                Case "ELGIN LOGGER"
                    ' This branch also uses the shorter argument list without SerieECF and
                    ' NumeroECF.
                    If Not _ecfElgin.ElginRetornaUltimaZ(Caixa, Loja, ConnR, ConnL, hrEmissao, 0, ComBD, False, False) Then
                        RetornaDadosUltimaZ = False
                        Me.RetornoErro = _ecfElgin.ExibeErro
                        Exit Select
                    End If

                    RetornaDadosUltimaZ = True
                    Me.RetornoTexto = _ecfElgin.ExibeRetorno

                    If ComBD Then
                        Call ComCLS.WriteConfig("ECF", "Gravou Mapa Resumo", "1", "C:\ms\sellerionet\sellerionet.ini")
                    End If
                Case Else
                    ' Any model not listed above fails with a fixed message in RetornoErro, so
                    ' callers can tell an unknown model apart from a driver failure.
                    RetornaDadosUltimaZ = False
                    Me.RetornoErro = "MODELO NAO EXISTENTE"
            End Select
        Catch ex As Exception
            ' A thrown exception forces False even if an earlier step had set True, but
            ' RetornoErro is not updated; the text appears only in the message box.
            RetornaDadosUltimaZ = False
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Uses the same dispatch as RetornaDadosUltimaZ but passes only Coo_RZ. On success it copies
    ''' nothing into RetornoTexto, so any data the driver produced stays in the driver object. Empty
    ''' cases return True, as in the method above.
    ''' </summary>
    Public Function RetornaDadosZEspecifica(ByVal ModeloECF As String, ByVal Coo_RZ As String) As Boolean
        RetornaDadosZEspecifica = True

        frmClear("")
        Try
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345"

                Case "DARUMA 600"
                    ' Coo_RZ is forwarded unchanged without any check here, so an empty or
                    ' non-numeric value reaches the driver as is.
                    If Not DARUMA32.DarumaRetornaZEspecifica(Coo_RZ) Then
                        RetornaDadosZEspecifica = False
                        Me.RetornoErro = DARUMA32.ExibeErro
                        Exit Select
                    End If
                    RetornaDadosZEspecifica = True
                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH RESTAURANTE", "BEMATECH MP25"
                    ' All three grouped names call the same _ecfBema method, and the model name is
                    ' not passed to it.
                    If Not _ecfBema.BematechRetornaZEspecifica(Coo_RZ) Then
                        RetornaDadosZEspecifica = False
                        Me.RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    End If
                    RetornaDadosZEspecifica = True
                Case "BEMATECH MP2000"
                    If Not _ecfBema.BematechRetornaZEspecifica(Coo_RZ) Then
                        RetornaDadosZEspecifica = False
                        Me.RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    End If
                    RetornaDadosZEspecifica = True
                Case "BEMATECH MP4200"
                    If Not _ecfBema.BematechRetornaZEspecifica(Coo_RZ) Then
                        RetornaDadosZEspecifica = False
                        Me.RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    End If
                    RetornaDadosZEspecifica = True
                Case "EPSON"
                    If Not ClassesEpson.EpsonRetornaZEspecifica(Coo_RZ) Then
                        RetornaDadosZEspecifica = False
                        Me.RetornoErro = ClassesEpson.ExibeErro
                        Exit Select
                    End If
                    RetornaDadosZEspecifica = True
                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaRetornaZEspecifica(Coo_RZ) Then
                        RetornaDadosZEspecifica = False
                        Me.RetornoErro = ClassesSweda.ExibeErro
                        Exit Select
                    End If
                    RetornaDadosZEspecifica = True
                Case "ZPM"

                Case "ELGIN LOGGER"
                    ' On failure only RetornoErro is set. On success the result simply stays True.
                    If Not _ecfElgin.ElginRetornaZEspecifica(Coo_RZ) Then
                        RetornaDadosZEspecifica = False
                        Me.RetornoErro = _ecfElgin.ExibeErro
                        Exit Select
                    End If
                    RetornaDadosZEspecifica = True
                ' An unknown model fails with the same fixed message used in RetornaDadosUltimaZ.
                Case Else
                    RetornaDadosZEspecifica = False
                    Me.RetornoErro = "MODELO NAO EXISTENTE"
            End Select
        Catch ex As Exception
            ' As in the method above, the exception text goes only to the message box, and the
            ' result is forced to False.
            RetornaDadosZEspecifica = False
            MsgBox(ex.Message)
        End Try
    End Function

End Class
