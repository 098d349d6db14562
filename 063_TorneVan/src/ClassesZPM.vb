' Drives a fiscal printer (ECF) through DLLG2.dll, wrapping each driver command in a Boolean
' function that shows a message box when it fails. ZPMAberturaPortaECF starts the driver and saves
' the port number it returns to a text file. PegaPorta reads that file again on every later driver
' call, so opening must come first. Most commands clear the driver's parameter list, add named
' parameters, execute, then read the error code, name and circumstance into module fields. Text
' answers go into the shared ZPMRetornoTexto, which callers read through ExibeRetorno before the
' next call replaces it.
Imports System.IO
Module ClassesZPM
    ''' <summary>
    ''' Module-wide helper instance, used directly only by ZPMChecaSerieECF. Other methods declare a
    ''' local ComCLS that hides this one inside their bodies.
    ''' </summary>
    Dim ComCLS As ClassesMisterChefNet.ClasseFuncoesGerais = New ClassesMisterChefNet.ClasseFuncoesGerais
    ''' <summary>
    ''' Every driver entry point below takes the port number that PegaPorta returns. The functions
    ''' that receive a buffer string and a length hand their text back as the String result, so each
    ''' caller assigns that result to a variable. Declare without a charset modifier marshals these
    ''' strings as ANSI.
    ''' </summary>
    Public Declare Function DLLG2_Versao Lib "DLLG2.dll" (ByVal Versao As String, ByVal TamVersao As Integer) As String
    Public Declare Function DLLG2_IniciaDriver Lib "DLLG2.dll" (ByVal Porta As String) As Integer
    Public Declare Function DLLG2_EncerraDriver Lib "DLLG2.dll" (ByVal Porta As Integer) As Integer
    Public Declare Function DLLG2_ConfiguraDriver Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal Velocidade As Integer) As Integer
    Public Declare Function DLLG2_SetaArquivoLog Lib "DLLG2.dll" (ByVal NomeArquivo As String)
    Public Declare Function DLLG2_ObtemNomeLog Lib "DLLG2.dll" (ByVal NomeArquivo As String, ByVal TamNomeArquivo As Integer) As String
    Public Declare Sub DLLG2_DefineTimeout Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal TempoMaximo As Integer)
    Public Declare Function DLLG2_LeTimeout Lib "DLLG2.dll" (ByVal Porta As Integer) As Integer
    Public Declare Sub DLLG2_LimpaParams Lib "DLLG2.dll" (ByVal Porta As Integer)
    Public Declare Sub DLLG2_AdicionaParam Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal NomeParametro As String, ByVal ValorParametro As String, ByVal TipoParametro As Integer)
    Public Declare Function DLLG2_ListaParams Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal ListaParametros As String, ByVal TamListaParametros As Integer) As String
    Public Declare Function DLLG2_LeRegistrador Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal NomeRegistrador As String, ByVal NomeComando As String, ByVal TamNomeComando As Integer) As Integer
    Public Declare Function DLLG2_ExecutaComando Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal Comando As String) As Integer
    Public Declare Function DLLG2_ObtemCodErro Lib "DLLG2.dll" (ByVal Porta As Integer) As Integer
    Public Declare Function DLLG2_ObtemNomeErro Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal NomeErro As String, ByVal TamNomeErro As Integer) As String
    Public Declare Function DLLG2_ObtemCircunstancia Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal Circunstancia As String, ByVal TamNomeCircunstancia As Integer) As String
    Public Declare Function DLLG2_ObtemRetornos Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal Retornos As String, ByVal TamRetorno As Integer) As String
    Public Declare Function DLLG2_ToprireRixnos Lib "DLLG2.dll" (ByVal Porta As Integer) As Integer
    Public Declare Function DLLG2_Retorno Lib "DLLG2.dll" (ByVal Porta As Integer, ByVal Indice As Integer, ByVal NomeRetorno As String, ByVal TamNomeRetorno As Integer, ByVal ValorRetorno As String, ByVal TamValorRetorno As Integer) As Integer
    Public Porta As Integer
    Dim ZPMRetornoErro As String = ""
    ''' <summary>
    ''' Starts as 3000 spaces, and most methods copy it into ZPMRetornoTexto as a reset. Several
    ''' methods (ZPMChecaCOOECF, ZPMCarregaAliquotasECF, the EstadoFiscal readers and others) assign
    ''' "" or a driver reply to it, and every later reset then copies that value instead. The
    ''' content after a reset therefore depends on which methods ran before.
    ''' </summary>
    Dim ZPMRetornoTextoFixo As String = Space(3000)
    ''' <summary>
    ''' The module's single result channel. Each command method overwrites it, so a caller must read
    ''' ExibeRetorno right after the call it cares about. ZPMAbreCrEditoDebitoECF depends on this
    ''' when it copies the COO before its second reading.
    ''' </summary>
    Dim ZPMRetornoTexto As String = ZPMRetornoTextoFixo
    Dim ZPMTextoGerencial As String
    ''' <summary>
    ''' Filled from DLLG2_ObtemCodErro after each command. The methods compare it with 0 and with
    ''' the specific codes 15009, 11007 and 8005 to pick a branch. A nested call such as
    ''' ZPMReducaoZECF overwrites it as well.
    ''' </summary>
    Dim ZPMCodErro As Long
    Dim ZPMNomeErro As String
    Dim ZPMCircunstancia As String
    Public iACK As Integer
    Public iST1 As Integer
    Public iST2 As Integer
    Public iValue As Integer
    ''' <summary>
    ''' Holds the last raw driver result stored by a method. Most methods zero it first and then
    ''' assign the ExecutaComando result. In ZPMAberturaPortaECF it holds the port number, or a
    ''' negative failure value, returned by DLLG2_IniciaDriver.
    ''' </summary>
    Public iRET As Integer
    Public shortValue As Short
    Public sRetorno As String
    Public sBuffer As String
    Public sBuffer2 As String
    ''' <summary>
    ''' Consulted after a text block fails to print in ZPMImprimeRelatorioGerencialECF. When it is
    ''' True, the failure is recorded as success and printing goes on with the next block. When it
    ''' is False, the report stops and the function returns False.
    ''' </summary>
    Public Continua As Boolean
    ''' <summary>
    ''' Declared with upper bound 20, so it has 21 slots. ZPMChecaDadosUltimaReducao clears it and
    ''' fills it from index 1 with rates in "dd,dd" form, one for each rate the printer reports.
    ''' </summary>
    Public Aliquotas_Z(20) As Aliquotas_Z1
    Public Structure Aliquotas_Z1
        Public Valor As String
    End Structure

    ''' <summary>
    ''' ZPMChecaDadosUltimaReducao clears it and fills indices 1 to 19 from consecutive 14-character
    ''' amounts. The insert statement then uses indices 1 to 8, 17, 18 and 19.
    ''' </summary>
    Public BASE_ICMS_Z(20) As BASE_ICMS_Z1
    Public Structure BASE_ICMS_Z1
        Public Valor As String
    End Structure
#Region "Propriedades"
    ''' <summary>
    ''' The getter returns ZPMRetornoErro, which every method here sets only to "". The setter
    ''' ignores the assigned value, so the property is read-only in effect.
    ''' </summary>
    Public Property ExibeErro() As String
        Get
            Return ZPMRetornoErro
        End Get
        Set(value As String)

        End Set
    End Property

    ''' <summary>
    ''' How callers read a command's text result: COO, sales total, serial number, rate list,
    ''' printer date/time or EstadoFiscal flag. It returns whatever the last method left in
    ''' ZPMRetornoTexto.
    ''' </summary>
    Public Property ExibeRetorno() As String
        Get
            Return ZPMRetornoTexto
        End Get
        Set(value As String)

        End Set
    End Property
#End Region

    ''' <summary>
    ''' Turns compact digits into slashed text. Characters 1-2, 3-4 and 5-8 of arzData become
    ''' "aa/bb/cccc". When arzHora is given, its characters 1-2, 3-4 and 5-6 are appended after a
    ''' space as "hh:mm:ss". Mid returns "" past the end of a string, so short input gives a
    ''' shortened result rather than an error. On an exception the message is shown and the function
    ''' returns Nothing.
    ''' </summary>
    Public Function ConverteTempo(arzData As String, Optional arzHora As String = "") As String
        Try

            If Trim(arzHora) = "" Then
                ConverteTempo = Mid(arzData, 1, 2) & "/" & Mid(arzData, 3, 2) & "/" & Mid(arzData, 5, 4)
            Else
                ConverteTempo = Mid(arzData, 1, 2) & "/" & Mid(arzData, 3, 2) & "/" & Mid(arzData, 5, 4) & Space(1) & Mid(arzHora, 1, 2) & ":" & Mid(arzHora, 3, 2) & ":" & Mid(arzHora, 5, 2)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A negative result from DLLG2_IniciaDriver is a failure. Otherwise the returned number is
    ''' written to a fixed text file, so PegaPorta can supply it to every later driver call,
    ''' including calls made in a later run. The result is True only when both the driver start and
    ''' the file write succeed.
    ''' </summary>
    Public Function ZPMAberturaPortaECF(Serial As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMAberturaPortaECF = False
        iRET = DLLG2_IniciaDriver(Serial)

        If iRET < 0 Then
            MsgBox("Erro na inicialização do driver", MsgBoxStyle.Critical, "DemoLogger")
        Else
            Dim ComCLS As ClassesMisterChefNet.ClasseFuncoesGerais = New ClassesMisterChefNet.ClasseFuncoesGerais
            If Util.FileIO.Grava_Arquivo_Texto("c:\ms\misterchefnet\zpm.txt", iRET) = False Then
                MsgBox("Erro ao gravar porta de ECF", MsgBoxStyle.Critical, "ECF")
            Else
                ZPMAberturaPortaECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads the whole port file on each call, and every driver call in the module calls it again,
    ''' so one failing command reads the file several times. An empty file gives -1. Otherwise the
    ''' text is converted implicitly to Long, and content that is not numeric raises a conversion
    ''' exception.
    ''' </summary>
    Public Function PegaPorta() As Long
        Dim ComCLS As ClassesMisterChefNet.ClasseFuncoesGerais = New ClassesMisterChefNet.ClasseFuncoesGerais
        Dim Porta = Util.FileIO.Le_Arquivo_Texto_Completo("c:\ms\misterchefnet\zpm.txt")
        If Porta = "" Then
            PegaPorta = -1
        Else
            PegaPorta = Porta
        End If
    End Function

    ''' <summary>
    ''' The command counts as done only when ExecutaComando returns exactly 1. On any other result
    ''' the error details are stored in the module fields, but the message shown is generic and does
    ''' not include them.
    ''' </summary>
    Public Function ZPMAbreGavetaECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMAbreGavetaECF = False

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "TempoAcionamentoGaveta", "2", 4) 'abre 2 segundos

        If DLLG2_ExecutaComando(PegaPorta, "AbreGaveta") <> 1 Then
            ' The error name, then the code, then the circumstance are read back from the driver
            ' for the same port. The same sequence recurs after every command below, and these
            ' fields keep the last failure for later inspection.
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro na abertura de gaveta !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
        Else
            ZPMAbreGavetaECF = True
        End If
    End Function

    ''' <summary>
    ''' The line count is passed through as text. Callers in this module pass "200" to move the
    ''' paper after closing a document or printing a reading.
    ''' </summary>
    Public Function ZPMAvancaPapel(Linhas As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMAvancaPapel = False

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "Avanco", Linhas, 9)

        If DLLG2_ExecutaComando(PegaPorta, "AvancaPapel") <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
        Else
            ZPMAvancaPapel = True
        End If
    End Function

    ''' <summary>
    ''' Opens a management report with CodGerencial "0". When the command fails with code 15009, a Z
    ''' reduction runs and the open is tried once more. intCont is declared above the label, so it
    ''' keeps its value across the jump.
    ''' </summary>
    Public Function ZPMAbreRelatorioGerencial() As Boolean
        Dim intCont As Integer = 0
Repetir:
        ZPMAbreRelatorioGerencial = False
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "CodGerencial", "0", 9)
        'Podera ser enviado os parametros CodGerencial e CodOperador.
        If DLLG2_ExecutaComando(PegaPorta, "AbreGerencial") <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)

            ' Trace: a first 15009 runs a Z reduction, sets intCont to 1 and repeats. If 15009
            ' comes back, a second Z reduction is attempted, intCont becomes 2 and the error
            ' message is shown. A failed Z reduction returns False at once, without any message
            ' from this function.
            If ZPMCodErro = 15009 Then
                If ZPMReducaoZECF() = False Then
                    Return False
                End If
                intCont += 1
                If intCont = 1 Then
                    GoTo Repetir
                End If
            End If
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
        Else
            ZPMAbreRelatorioGerencial = True
        End If
    End Function

    ''' <summary>
    ''' Opens a fiscal coupon, adding consumer ID, name and address only when each one is non-empty.
    ''' A negative driver result is a failure. Any other result is then judged by the error code,
    ''' and two codes trigger recovery followed by a restart from Rpt.
    ''' </summary>
    Public Function ZPMAbreCupomECF(CNPJ_CPF As String, UF As String, SerieECF As String, GT As String, Cliente As String, Endereco As String, comTempECF As Boolean) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        Dim ECF_Susiste_IE = (UF = "ES" Or UF = "MG" Or UF = "BA" Or UF = "AL" Or UF = "SC") Or comTempECF
        ZPMAbreCupomECF = False

Rpt:
        ' For strings, VB's = treats Nothing and "" as equal, so these tests turn a Nothing
        ' argument into "". This matters because the <> "" checks below decide whether each
        ' consumer field is sent.
        If CNPJ_CPF = Nothing Then
            CNPJ_CPF = ""
        End If
        If Cliente = Nothing Then
            Cliente = ""
        End If
        If Endereco = Nothing Then
            Endereco = ""
        End If
        iRET = 0
        DLLG2_LimpaParams(PegaPorta)
        If CNPJ_CPF <> "" Then
            DLLG2_AdicionaParam(PegaPorta, "IdConsumidor", CNPJ_CPF, 7)
        End If

        If Cliente <> "" Then
            DLLG2_AdicionaParam(PegaPorta, "NomeConsumidor", Cliente, 7)
        End If

        If Endereco <> "" Then
            DLLG2_AdicionaParam(PegaPorta, "EnderecoConsumidor", Endereco, 7)
        End If
        iRET = DLLG2_ExecutaComando(PegaPorta, "AbreCupomFiscal")

        If iRET < 0 Then

            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMAbreCupomECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            ' With code 15009, a Z reduction runs and the coupon open is retried. With 11007, the
            ' open coupon is cancelled and the open is retried. Neither retry keeps a counter,
            ' unlike ZPMAbreRelatorioGerencial, so the loop repeats for as long as the recovery
            ' succeeds and the code comes back.
            If ZPMCodErro = 15009 Then
                If ZPMReducaoZECF() = False Then
                    Return False
                End If
                GoTo Rpt
            End If
            If ZPMCodErro = 11007 Then

                If ZPMCancelaCupomECF() = False Then
                    Return False
                End If
                GoTo Rpt

            End If

            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMAbreCupomECF = False
            Else
                ' ZPMRetornoTexto still holds the reset value here, so trimming leaves "" when
                ' that value was spaces.
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMAbreCupomECF = True
            End If
        End If
    End Function
    ''' <summary>
    ''' Empties the fixed buffer, then prints a management report with a fixed text. Opening that
    ''' report goes through ZPMAbreRelatorioGerencial, which runs a Z reduction on code 15009. That
    ''' is how a pending reduction gets detected and handled.
    ''' </summary>
    Public Function ZPMChecaZPendenteECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMChecaZPendenteECF = False
        iRET = 0
        If ZPMImprimeRelatorioGerencialECF("Abertura de programa") = False Then
            Exit Function
        Else
            ZPMChecaZPendenteECF = True
        End If
    End Function

    ''' <summary>
    ''' Opens a non-fiscal document with no parameters. Success needs a return of 1 and an error
    ''' code of 0. ZPMImprimeSangriaECF and ZPMImprimeSuprimentoECF call it first.
    ''' </summary>
    Public Function ZPMAbreCupomNaoFiscalECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMAbreCupomNaoFiscalECF = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        iRET = DLLG2_ExecutaComando(PegaPorta, "AbreCupomNaoFiscal")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMAbreCupomNaoFiscalECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMAbreCupomNaoFiscalECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMAbreCupomNaoFiscalECF = True
            End If
        End If

    End Function

    ''' <summary>
    ''' Cancels the current coupon. ZPMAbreCupomECF calls it when the open fails with code 11007 and
    ''' then retries the open.
    ''' </summary>
    Public Function ZPMCancelaCupomECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMCancelaCupomECF = False
        iRET = 0
        DLLG2_LimpaParams(PegaPorta)
        iRET = DLLG2_ExecutaComando(PegaPorta, "CancelaCupom")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMCancelaCupomECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMCancelaCupomECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMCancelaCupomECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Opens the card-linked receipt tied to the previous coupon's payment. It sends payment-method
    ''' code "03", the same code ZPMFormaPagamentoECF sends for "CARTAO", together with the COO and
    ''' the amount just read from the printer.
    ''' </summary>
    Public Function ZPMAbreCrEditoDebitoECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        Dim COOECFChar As String
        ZPMAbreCrEditoDebitoECF = False
        iRET = 0
        ZPMChecaCOOECF()
        ' ZPMChecaCOOECF and ZPMChecaValorCupomAnteriorECF both leave their answer in
        ' ZPMRetornoTexto, so the COO has to be copied here before the second call overwrites it.
        ' Val keeps only the leading digits. The amount is sent exactly as the driver returned it.
        ' Both readings clear the driver's parameters, so the command's own are added after them.
        COOECFChar = Val(ZPMRetornoTexto)
        ' The "03" argument is not read by ZPMChecaValorCupomAnteriorECF, which always asks for
        ' TotalDocMeioPagamento[03].
        ZPMChecaValorCupomAnteriorECF("03")
        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "03", 9)
        DLLG2_AdicionaParam(PegaPorta, "COO", COOECFChar, 10)
        DLLG2_AdicionaParam(PegaPorta, "Valor", ZPMRetornoTexto, 6)
        iRET = DLLG2_ExecutaComando(PegaPorta, "AbreCreditoDebito")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMAbreCrEditoDebitoECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMAbreCrEditoDebitoECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMAbreCrEditoDebitoECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Cancels the sale item whose number is passed in ItemECF. The number goes to the driver
    ''' unchanged as NumItem.
    ''' </summary>
    Public Function ZPMCancelaItemECF(ItemECF As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMCancelaItemECF = False
        iRET = 0
        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NumItem", ItemECF, 4)
        iRET = DLLG2_ExecutaComando(PegaPorta, "CancelaItemFiscal")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMCancelaItemECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMCancelaItemECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMCancelaItemECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads programmable rate codes 0 to 9 one at a time with LeAliquota. It builds a comma list
    ''' of 4-character rates in ZPMRetornoTexto, which starts empty because the fixed buffer is
    ''' cleared just above.
    ''' </summary>
    Public Function ZPMCarregaAliquotasECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        Dim contAQ As Integer = 0
        Dim i As Integer
        Dim tmp As String
        Dim aliq As Integer
        contAQ = 0
Repetir:
        'Entrada:  n, Valor, Valor, Valor, ...
        'Onde: n = Numero de valores.
        'Saida:    n, Valor, Valor, Valor... 
        'Onde: n = Numero de valores 
        'Valor = Trata - se de PercentualAliquota, stringeiro de 2 digitos.

        ZPMCarregaAliquotasECF = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        ' contAQ is an Integer passed to a String parameter, so the code is sent as its decimal
        ' text, "0" through "9".
        DLLG2_AdicionaParam(PegaPorta, "CodAliquotaProgramavel", contAQ, 9)
        iRET = DLLG2_ExecutaComando(PegaPorta, "LeAliquota")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMCarregaAliquotasECF = False
            Exit Function
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            ' Code 8005 ends the reading without an error, and control falls through to the ok
            ' section with the rates collected so far.
            If ZPMCodErro = 8005 Then
                'termino das linhas
                'retorno
                '100, PercentualAliquota = 1700, PercentualAliquota = 1300, PercentualAliquota = 0
                'meus dados retorno
                '1700, 1300, 0
            ElseIf ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMCarregaAliquotasECF = False
                Exit Function
            Else
                ' The reply is stored in ZPMRetornoTextoFixo itself. Until some method clears that
                ' field, later resets of ZPMRetornoTexto copy this reply instead of blanks.
                ZPMRetornoTextoFixo = DLLG2_ObtemRetornos(PegaPorta, ZPMRetornoTextoFixo, 300)
                tmp = ZPMRetornoTextoFixo.Trim
                ' Worked example: a trimmed reply "PercentualAliquota=17,00" gives aliq = 1. Mid
                ' from position 20 yields "17,00", removing the comma gives "1700", and "1700," is
                ' appended. A reply ending "7,00" gives "700", which is left-padded to "0700".
                aliq = InStr(tmp, "PercentualAliquota=")
                If aliq > 0 Then
                    tmp = Mid(tmp, aliq + 19, Len(tmp) - aliq + 1)
                    tmp = Replace(tmp, ",", "")

                    While tmp.Length < 4
                        tmp = "0" & tmp
                    End While
                    ZPMRetornoTexto = ZPMRetornoTexto & tmp & ","
                End If
                ZPMCarregaAliquotasECF = True

                'repetir
                contAQ = contAQ + 1
                ' Ten codes at most (0 to 9). After code 9, or on 8005, control reaches ok, where
                ' the last comma is removed, for example "1700,1200," becomes "1700,1200".
                If contAQ <= 9 Then
                    GoTo Repetir
                End If
            End If
ok:
            ZPMCarregaAliquotasECF = True
            ZPMRetornoTexto = Mid(ZPMRetornoTexto, 1, Len(ZPMRetornoTexto) - 1)
            ZPMRetornoTexto = ZPMRetornoTexto.Trim
        End If
    End Function

    ''' <summary>
    ''' Reads the last Z reduction's data text from the printer and cuts it into fixed-width fields.
    ''' Unless the date is zero, invalid, or already recorded for this printer, it builds an "Exec
    ''' LivrosFiscais_Insert" statement and runs it. The result is the insert's outcome. Paths that
    ''' print nothing and insert nothing end with the default False.
    ''' </summary>
    Public Function ZPMChecaDadosUltimaReducao(Caixa As String, Loja As String, SerieECF As String, Operador As String, Manual As Boolean) As Boolean
        Dim arzRetorno As String
        Dim arzArray As String
        Dim arzDataString As String
        Dim arzData As Object
        Dim arzDataTexto As String
        Dim Dados As Object
        Dim arzMes As String
        Dim CooInicial As String
        Dim Linha As String
        Dim PrimeiraLeitura As Boolean
        Dim Primeiro As Integer
        Dim Total_ISS As Decimal
        Dim MD5tmp As String
        Dim contAQ As Integer
        Dim arzRetornoCRZ As String

        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeTexto", "DadosUltimaReducaoZ", 7)
        If DLLG2_ExecutaComando(PegaPorta, "LeTexto") > 0 Then
            arzRetorno = DLLG2_ObtemRetornos(PegaPorta, arzRetorno, 5000)
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            Return False
        End If

        ' Quotes and the "ValorTexto=" prefix are removed before slicing. The fixed offsets below
        ' count from the first character of the bare value, so either leftover would shift every
        ' field.
        arzRetorno = Replace(arzRetorno, Chr(34), "")
        arzRetorno = Replace(arzRetorno, "ValorTexto=", "")
        Dim carac As String
        carac = ","
        ' The value is cut into 16 fields of widths 2, 18, 14, 14, 64, 266, 14, 14, 126, 36, 6, 6,
        ' 2, 6, 14 and 14, joined with commas. Field n therefore moves n-1 places right. For
        ' example, the 64-character field that starts at 49 now starts at 53, and the
        ' 266-character field that starts at 113 now starts at 118.
        arzDataString = Mid(arzRetorno, 1, 2) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 3, 18) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 21, 14) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 35, 14) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 49, 64) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 113, 266) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 379, 14) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 393, 14) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 407, 126) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 533, 36) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 569, 6) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 575, 6) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 581, 2) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 583, 6) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 589, 14) & carac
        arzDataString = arzDataString & Mid(arzRetorno, 603, 14)

        'salva na variavel
        arzRetorno = arzDataString

        ' The 6-character field that started at 583 now starts at 596 (583 plus 13 commas). Its
        ' digits are read as "aa/bb/cc", so they must be day, month and two-digit year for IsDate
        ' to accept them.
        arzDataTexto = Left(Mid(arzRetorno, 596, 6), 2) & "/" & Mid(Mid(arzRetorno, 596, 6), 3, 2) & "/" & Right(Mid(arzRetorno, 596, 6), 2)

        arzData = arzDataTexto
        Dados = arzRetorno.Length

        ' "00/00/00" takes the empty branch: no message and no insert, and the function returns
        ' False.
        If arzData = "00/00/00" Then
        ElseIf IsDate(arzData) = False Then
            MsgBox("A data retornada pelo ECF não é valida...")
        Else
            Dim ComCLS As ClassesMisterChefNet.ClasseFuncoesGerais = New ClassesMisterChefNet.ClasseFuncoesGerais
            ComCLS.ConfiguracaoMrCHEF(False, False)
            Dim arzRetorno2 As String = String.Empty

            DLLG2_LimpaParams(PegaPorta)
            DLLG2_AdicionaParam(PegaPorta, "NomeInteiro", "ECF", 7)
            If DLLG2_ExecutaComando(PegaPorta, "LeInteiro") > 0 Then
                arzRetorno2 = DLLG2_ObtemRetornos(PegaPorta, arzRetorno2, 5000)
            Else
                ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
                ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
                ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                Return False
            End If
            arzRetorno2 = Replace(arzRetorno2, "ValorInteiro=", "")
            arzRetorno2 = Trim(arzRetorno2)
            ' The printer number is the last 3 characters of the LeInteiro "ECF" reply. If Livros
            ' Fiscais already holds a row for that number and this date, the function returns True
            ' without inserting, so running it twice for one reduction does not duplicate the row.
            If ComCLS.ProcuraCampos1("Nº ECF Estabelecimento", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Select [Nº ECF Estabelecimento] from [Livros Fiscais] Where [Nº ECF Estabelecimento]= " & Util.Conversoes.Converters.Formata_Texto_Dados(Right(arzRetorno2, 3)) & " and [Data Movimento]= (convert(DATETIME," & Util.Conversoes.Converters.Formata_Data_Dados_ST(arzData) & ",102))", False) = True Then
                Return True
            End If
            ' Fetches the latest row for this printer, newest date first. With no row, Linha and
            ' CooInicial start at 1 and 0. Otherwise Linha becomes Retorno2 plus 1 and CooInicial
            ' becomes Retorno3. Month() is applied to Retorno1, so that value must convert to a
            ' date.
            ComCLS.ProcuraCampos("Data Movimento", "coo final", "tg final", "", "", "", "", "", "", "", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "select [Data Movimento], [coo final], [tg final] from [Livros Fiscais] Where [Nº ECF Estabelecimento]= " & Util.Conversoes.Converters.Formata_Texto_Dados(Right(arzRetorno2, 3)) & " order by [Data Movimento] Desc", False)

            'VERIFICA SE HOUVE MUDANÇA DE MÊS

            PrimeiraLeitura = True
            If ComCLS.Retorno1 = "" Then
                MsgBox("Os dados do seu Livro Fiscal serão gravados a partir de hoje.", MsgBoxStyle.Exclamation, "Livros Fiscais")
                PrimeiraLeitura = True
                Linha = 1
                CooInicial = 0
            Else
                arzMes = ComCLS.Retorno1

                If Month(arzMes) = 12 Then
                    If Month(arzData) = 1 Then
                        PrimeiraLeitura = True
                    End If
                ElseIf Month(arzMes) < Month(arzData) Then
                    PrimeiraLeitura = True
                End If
                Linha = ComCLS.Retorno2 + 1

                CooInicial = ComCLS.Retorno3
            End If


            Array.Clear(Aliquotas_Z, 0, Aliquotas_Z.Length)
            Array.Clear(BASE_ICMS_Z, 0, BASE_ICMS_Z.Length)
            Primeiro = 1

            ' The count of rates comes from the 2-character field now at 593 (581 plus 12 commas).
            ' Each rate is 4 digits inside the 64-character field, so at most 16 fit. Example:
            ' "1700" is stored as "17,00", and the next rate is read 4 characters later.
            For contAQ = 1 To CInt(Val(Mid(arzRetorno, 593, 2)))
                arzArray = Mid(arzRetorno, 53, 64)
                arzArray = Left(Mid(arzArray, Primeiro, 4), 2) & "," & Right(Mid(arzArray, Primeiro, 4), 2)
                Aliquotas_Z(contAQ).Valor = arzArray
                Primeiro = Primeiro + 4
            Next

            Primeiro = 1
            Total_ISS = 0
            ' The 266-character field holds exactly 19 amounts of 14 characters. Each amount goes
            ' through Coloca_Virgula before it is stored. Total_ISS is the sum of all nineteen
            ' after implicit string-to-Decimal conversion, which depends on the current culture
            ' reading the comma as the decimal separator.
            For contAQ = 1 To 19
                arzArray = Mid(arzRetorno, 118, 266)
                BASE_ICMS_Z(contAQ).Valor = ComCLS.Coloca_Virgula(Mid(arzArray, Primeiro, 14))
                Total_ISS = Total_ISS + BASE_ICMS_Z(contAQ).Valor
                Primeiro = Primeiro + 14
            Next


            ' The Exec statement takes its arguments by position, so the order of the appended
            ' values must match the procedure's parameter order. Adding, removing or swapping a
            ' line shifts every argument after it.
            MD5tmp = ""
            MD5tmp = MD5tmp + "Exec LivrosFiscais_Insert "
            MD5tmp = MD5tmp + Util.Conversoes.Converters.Formata_Data_Dados_ST(arzData)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados("0")
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Right(arzRetorno2, 3))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(20))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Trim(SerieECF))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Linha)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Mid(arzRetorno, 579, 6))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(54))
            ' The CRZ counter is read here, in the middle of building the statement. The driver's
            ' parameter list is cleared first because it still holds the earlier "ECF" request.
            DLLG2_LimpaParams(PegaPorta)
            DLLG2_AdicionaParam(PegaPorta, "NomeInteiro", "CRZ", 7)
            If DLLG2_ExecutaComando(PegaPorta, "LeInteiro") > 0 Then
                arzRetornoCRZ = DLLG2_ObtemRetornos(PegaPorta, arzRetornoCRZ, 5000)
            Else
                ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
                ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
                ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                Return False
            End If
            arzRetornoCRZ = Replace(arzRetornoCRZ, "ValorInteiro=", "")
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(arzRetornoCRZ)

            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(24))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(6))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(18))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(CooInicial)
            ' Offsets here follow the comma shift worked out above. 4 is the 18-character field
            ' from 3, 23 and 38 are the 14-character fields from 21 and 35, and 618 is the last
            ' field from 603. The next line's grand total adds Total_ISS to the fields at 23, 38
            ' and 618.
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(ComCLS.Coloca_Virgula(Mid(arzRetorno, 4, 18)))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(CStr(Total_ISS + ComCLS.Coloca_Virgula(Mid(arzRetorno, 23, 14)) + ComCLS.Coloca_Virgula(Mid(arzRetorno, 38, 14)) + ComCLS.Coloca_Virgula(Mid(arzRetorno, 618, 14))))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(ComCLS.Coloca_Virgula(Mid(arzRetorno, 23, 14)))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(ComCLS.Coloca_Virgula(Mid(arzRetorno, 38, 14)))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(ComCLS.Coloca_Virgula(Mid(arzRetorno, 618, 14)))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(ComCLS.Coloca_Virgula(Mid(arzRetorno, 603, 14)))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Total_ISS)

            ' Base slots 19, 17 and 18 are sent in that order, ahead of the eight rates.
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(19).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(17).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(18).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(28))

            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Aliquotas_Z(1).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Aliquotas_Z(2).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Aliquotas_Z(3).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Aliquotas_Z(4).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Aliquotas_Z(5).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Aliquotas_Z(6).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Aliquotas_Z(7).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Aliquotas_Z(8).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(28))

            ' Tax per rate is base times rate divided by 100. For example, a base of "100,00" at
            ' rate "17,00" gives 17. Both strings are converted implicitly, so a comma decimal
            ' separator in the current culture is assumed. An empty rate slot converts to 0, so
            ' its tax is 0.
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(1).Valor * (Aliquotas_Z(1).Valor / 100))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(2).Valor * (Aliquotas_Z(2).Valor / 100))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(3).Valor * (Aliquotas_Z(3).Valor / 100))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(4).Valor * (Aliquotas_Z(4).Valor / 100))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(5).Valor * (Aliquotas_Z(5).Valor / 100))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(6).Valor * (Aliquotas_Z(6).Valor / 100))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(7).Valor * (Aliquotas_Z(7).Valor / 100))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(8).Valor * (Aliquotas_Z(8).Valor / 100))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(28))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(1).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(2).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(3).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(4).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(5).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(6).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(7).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(BASE_ICMS_Z(8).Valor)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Texto_Dados(Space(28))
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Booelano_Dados(False)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Booelano_Dados(PrimeiraLeitura)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Numerico_Dados(Caixa)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.Formata_Booelano_Dados(True)
            ' The last fields are the current time, the operator text and the Manual flag, each
            ' through its own formatter rather than the _Dados helpers used above.
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.crtdtHora(Now())
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.crtTexto(Operador)
            MD5tmp = MD5tmp + "," + Util.Conversoes.Converters.crtBooleano(Manual)
            ZPMChecaDadosUltimaReducao = ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, MD5tmp, False)

        End If


    End Function

    ''' <summary>
    ''' Reads the printer's date, then its time, and compares them with the PC clock. The printer
    ''' values go into ZPMRetornoTexto as "date time". The check passes when the two clocks differ
    ''' by at most 15 minutes, including across midnight. Only the same-day mismatch path also shuts
    ''' the driver down.
    ''' </summary>
    Public Function ZPMChecaDataECF() As Boolean
        Dim DataECFDia As String
        Dim DataECFHora As String
        Dim data As String
        Dim hora As String
        Dim DiferencaMin As Integer
        Dim DiferencaMinHR As Integer
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo

        ZPMChecaDataECF = False
        DataECFDia = Space(6)
        DataECFHora = Space(6)

        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeData", "Data", 7)
        iRET = DLLG2_ExecutaComando(PegaPorta, "LeData")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMChecaDataECF = False
            Exit Function
        End If
        DataECFDia = DLLG2_ObtemRetornos(PegaPorta, DataECFDia, 300)
        ' The first 11 characters of each reply come before the value, which is taken as 10
        ' characters of date and, below, 8 characters of time.
        DataECFDia = Mid(DataECFDia, 12, 10)

        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeHora", "Hora", 7)
        iRET = DLLG2_ExecutaComando(PegaPorta, "LeHora")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMChecaDataECF = False
            Exit Function
        End If
        DataECFHora = DLLG2_ObtemRetornos(PegaPorta, DataECFHora, 300)
        DataECFHora = Mid(DataECFHora, 12, 8)
        ZPMRetornoTexto = DataECFDia & " " & DataECFHora

        data = DataECFDia
        If Not IsDate(data) Then
            MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Information, "ECF")
            ZPMChecaDataECF = False
            Exit Function
        End If

        hora = DataECFHora

        ' The date text is compared with the PC date as "dd/MM/yyyy", so the printer date must
        ' come back in that same form for a same-day match.
        If data <> Format(Now, "dd/MM/yyyy") Then
            ' On a one-day difference the full date and time are compared. Example: printer 23:55
            ' on the day before, PC 00:05: DateDiff gives 10 minutes, which is within the 15
            ' allowed, so the check passes.
            If DateDiff("d", data, Now) = 1 Then
                DiferencaMinHR = DateDiff("n", data & " " & hora, Now)
                If DiferencaMinHR < 0 Then
                    DiferencaMinHR = 0 - DiferencaMinHR
                End If
                If DiferencaMinHR > 15 Then
                    ZPMChecaDataECF = False
                    MsgBox("Data/Hora do computator diferente da impressora, verifique no windows..." & vbCr & _
                           "Data impressora: " & data & " - " & hora & vbCr & _
                           "Data windows:    " & Format(Now, "dd/MM/yyyy") & " - " & Now.ToShortTimeString, MsgBoxStyle.Information, "ECF")
                    Exit Function

                End If
            ElseIf DateDiff("d", data, Now) > 1 Or DateDiff("d", data, Now) < 1 Then
                ZPMChecaDataECF = False
                MsgBox("Data/Hora do computator diferente da impressora, verifique no windows..." & vbCr & _
                       "Data impressora: " & data & " - " & hora & vbCr & _
                       "Data windows:    " & Format(Now, "dd/MM/yy") & " - " & Now.ToShortTimeString, MsgBoxStyle.Information, "ECF")
                Exit Function
            End If
        Else
            ' Same calendar day: the absolute minute difference must not exceed 15. On a mismatch
            ' the driver is closed through ZPMFechaDriverECF before returning False.
            DiferencaMinHR = DateDiff("n", data & " " & hora, Now)
            If DiferencaMinHR < 0 Then
                DiferencaMinHR = 0 - DiferencaMinHR
            End If
            If DiferencaMinHR > 15 Then
                ZPMChecaDataECF = False
                MsgBox("Data/Hora do computator diferente da impressora, verifique no windows..." & vbCr & _
                       "Data impressora: " & data & " - " & hora & vbCr & _
                       "Data windows:    " & Format(Now, "dd/MM/yyyy") & " - " & Now.ToShortTimeString, MsgBoxStyle.Information, "ECF")
                ZPMFechaDriverECF()
                Exit Function
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads the printer's serial number into ZPMRetornoTexto. With Valida set and SerieECF
    ''' non-empty, the result is True only when the reply contains the registered serial. With
    ''' Valida set and SerieECF empty, it instead writes a security text file built from the serial
    ''' and VendaBruta.
    ''' </summary>
    Public Function ZPMChecaSerieECF(SerieECF As String, VendaBruta As String, Valida As Boolean) As Boolean
        Dim arzRetorno As String
        Dim TextoECF As String

        ZPMChecaSerieECF = False

        Try

            ZPMRetornoErro = ""
            ZPMRetornoTexto = ""
            iRET = 0
            DLLG2_AdicionaParam(PegaPorta, "NomeTexto", "NumeroSerieECF", 7)
            iRET = DLLG2_ExecutaComando(PegaPorta, "LeTexto")

            If iRET <> 1 Then
                ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
                ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
                ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMChecaSerieECF = False
                Exit Function
            Else
                arzRetorno = DLLG2_ObtemRetornos(PegaPorta, arzRetorno, 5000)
                ' The reply is cut after its first 11 characters, quotes are removed, and two more
                ' leading characters are dropped, which leaves the serial text.
                ZPMRetornoTexto = Mid(arzRetorno, 12)

                ZPMRetornoTexto = Replace(ZPMRetornoTexto, Chr(34), "")
                ZPMRetornoTexto = Mid(ZPMRetornoTexto, 3, Len(ZPMRetornoTexto))

                If Valida = True Then

                    ' This jump is the only way into the file-writing code. When Valida is False,
                    ' or when a registered serial matches, the function returns True at the Exit
                    ' just below and the file is left alone.
                    If SerieECF = "" Then GoTo pulaValidacao

                    ' InStr tests containment, not equality. A registered serial that is a
                    ' substring of the reply passes.
                    If InStr(ZPMRetornoTexto, Trim(SerieECF)) = 0 Then
                        MsgBox("Número de série registrado no sistema é diferente do número de série retornado pela impressora. Sistema:" & Trim(SerieECF) & " Impressora: " & Trim(ZPMRetornoTexto), MsgBoxStyle.Information, "ECF")
                        Exit Function
                    End If

                End If
                ZPMRetornoTexto = Trim(ZPMRetornoTexto)
                ZPMChecaSerieECF = True
                Exit Function

pulaValidacao:
                If Trim(ZPMRetornoTexto) <> "" Then
                    TextoECF = ComCLS.GeraTextoECFSeguranca(Trim(ZPMRetornoTexto.Trim), VendaBruta, ClassesMisterChefNet.Configuracoes.Config.paf_md5ArqTexto)
                Else
                    ZPMChecaSerieECF = False
                    Exit Function
                End If
                ' The old file is deleted before TextoECF is checked. An empty generated text
                ' therefore leaves no file at all and returns False.
                If IO.File.Exists(ClassesMisterChefNet.Configuracoes.Config.arqECFseg) = True Then
                    IO.File.Delete(ClassesMisterChefNet.Configuracoes.Config.arqECFseg)
                End If

                If Trim(TextoECF) = "" Then
                    ZPMChecaSerieECF = False
                    Exit Function
                End If

                'Gerar arq e gravar informação
                If ComCLS.WriteFileIO(ClassesMisterChefNet.Configuracoes.Config.arqECFseg, TextoECF, True) = False Then
                    ZPMChecaSerieECF = False
                    Exit Function
                End If

                ZPMChecaSerieECF = True
            End If

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reads the COO counter with LeInteiro. The value after the first 13 characters of the reply
    ''' is left in ZPMRetornoTexto. ZPMAbreCrEditoDebitoECF applies Val to that text.
    ''' </summary>
    Public Function ZPMChecaCOOECF() As Boolean
        Dim ECF_Retorno As String

        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMChecaCOOECF = False

        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeInteiro", "COO", 7)

        If DLLG2_ExecutaComando(PegaPorta, "LeInteiro") > 0 Then
            ECF_Retorno = DLLG2_ObtemRetornos(PegaPorta, ECF_Retorno, 5000)
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMChecaCOOECF = False
            Exit Function
        End If
        ZPMRetornoTexto = Mid(ECF_Retorno, 14)
        ZPMChecaCOOECF = True
    End Function

    ''' <summary>
    ''' Reads the day's gross sales with LeMoeda and keeps the reply from character 12 onward. On
    ''' failure it calls KeyBloqueado(False) before showing the error.
    ''' </summary>
    Public Function ZPMChecaVendaBruta() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ""
        ZPMChecaVendaBruta = False

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeDadoMonetario", "TotalDiaVendaBruta", 7)

        If DLLG2_ExecutaComando(PegaPorta, "LeMoeda") > 0 Then
            ZPMRetornoTexto = DLLG2_ObtemRetornos(PegaPorta, ZPMRetornoTexto, 300)
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMChecaVendaBruta = False
            Exit Function
        End If
        ZPMRetornoTexto = Mid(ZPMRetornoTexto, 12)
        ZPMChecaVendaBruta = True
    End Function

    ''' <summary>
    ''' Closes the current document with an optional promotional text. Code 11007 counts as success
    ''' without advancing the paper. Code 0 advances the paper by 200 through ZPMAvancaPapel, which
    ''' also overwrites ZPMRetornoTexto and the error fields.
    ''' </summary>
    Public Function ZPMFechaCupomECF(MesagemPromocionalECF As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMFechaCupomECF = False
        iRET = 0
        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "TextoPromocional", MesagemPromocionalECF, 7)
        iRET = DLLG2_ExecutaComando(PegaPorta, "EncerraDocumento")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMFechaCupomECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro = 11007 Then
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMFechaCupomECF = True
            ElseIf ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMFechaCupomECF = False
            Else

                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMAvancaPapel("200")
                ZPMFechaCupomECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Calls DLLG2_EncerraDriver with the saved port and returns True when the result is not
    ''' negative.
    ''' </summary>
    Public Function ZPMFechaDriverECF() As Boolean
        ' A negative value from DLLG2_EncerraDriver leaves False. The saved port file is not
        ' changed, so PegaPorta keeps returning the old number.
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo

        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMFechaDriverECF = False

        iRET = DLLG2_EncerraDriver(PegaPorta)
        If iRET < 0 Then
        Else
            ZPMFechaDriverECF = True
        End If
    End Function
    ''' <summary>
    ''' Maps a payment name, compared in upper case, to a payment-method code and pays that amount,
    ''' rounded to 2 decimals. "ASSINADA" and "PENDURA" both send "06". Any other name adds no code,
    ''' so only Valor is sent.
    ''' </summary>
    Public Function ZPMFormaPagamentoECF(TipoPagamentoECF As String, ValorECF As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMFormaPagamentoECF = False
        iRET = 0
        Dim i As Integer
        DLLG2_LimpaParams(PegaPorta)
        Select Case UCase(TipoPagamentoECF)
            Case "DINHEIRO"
                DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "-2", 9)
            Case "CHEQUE"
                DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "2", 9)
            Case "CARTAO"
                DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "03", 9)
            Case "TICKET"
                DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "04", 9)
            Case "CONTRA-VALE"
                DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "05", 9)
            Case "ASSINADA"
                DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "06", 9)
            Case "PENDURA"
                DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "06", 9)
            Case "CORTESIA"
                DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamento", "07", 9)
        End Select

        DLLG2_AdicionaParam(PegaPorta, "Valor", FormatNumber(ValorECF, 2), 6)

        ' The loop only creates a local object 1500 times and has no effect apart from the time it
        ' takes before the command runs.
        For i = 1 To 1500
            Dim j As Object = 0
        Next

        iRET = DLLG2_ExecutaComando(PegaPorta, "PagaCupom")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMFormaPagamentoECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMFormaPagamentoECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMFormaPagamentoECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Sells one item. The rate text becomes either a negative code or a percentage: anything
    ''' containing "F", "I" or "N" maps to -2, -3 or -4, checked in that order. Otherwise "1700" is
    ''' reshaped as "17,00". The price is formatted to DecimaisECF decimals.
    ''' </summary>
    Public Function ZPMImprimeItemECF(CodigoProdutoECF As String, _
                                    DescricaoECF As String, _
                                    AliquotaECF As String, _
                                    TipoFracaoECF As String, _
                                    QuantidadeECF As String, _
                                    DecimaisECF As String, _
                                    PrecoECF As String, _
                                    TipoDescontoECF As String, _
                                    ValorDescontoECF As String, _
                                    ChecarVendaBruta As Boolean, _
                                    UnidadeECF As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMImprimeItemECF = False
        iRET = 0
        DLLG2_LimpaParams(PegaPorta)
        If InStr(AliquotaECF, "F") > 0 Then
            AliquotaECF = "-2"
        ElseIf InStr(AliquotaECF, "I") > 0 Then
            AliquotaECF = "-3"
        ElseIf InStr(AliquotaECF, "N") > 0 Then
            AliquotaECF = "-4"
        Else
            Try
                AliquotaECF = Left(AliquotaECF, 2) & "," & Right(AliquotaECF, 2)
            Catch ex As Exception
                AliquotaECF = -2
            End Try
        End If

        ' Val stops at the comma, so "17,00" gives 17 and is sent as PercentualAliquota with
        ' AliquotaICMS set to True. "-2", "-3" and "-4" are below zero and go out as CodAliquota
        ' instead.
        If Val(AliquotaECF) < 0 Then
            DLLG2_AdicionaParam(PegaPorta, "CodAliquota", AliquotaECF, 9)
        Else
            DLLG2_AdicionaParam(PegaPorta, "AliquotaICMS", "True", 0)
            DLLG2_AdicionaParam(PegaPorta, "PercentualAliquota", AliquotaECF, 6)
        End If
        DLLG2_AdicionaParam(PegaPorta, "CodProduto", CodigoProdutoECF, 7)
        DLLG2_AdicionaParam(PegaPorta, "NomeProduto", DescricaoECF, 7)
        DLLG2_AdicionaParam(PegaPorta, "PrecoUnitario", FormatNumber(PrecoECF, DecimaisECF), 6)
        DLLG2_AdicionaParam(PegaPorta, "Quantidade", QuantidadeECF, 6)
        DLLG2_AdicionaParam(PegaPorta, "Unidade", FuncoesGeraisECF.PrimeiroDigitoUP(UnidadeECF), 7)
        iRET = DLLG2_ExecutaComando(PegaPorta, "VendeItem")

        ' Both failure paths call KeyBloqueado(False) and leave the result False, which was set at
        ' the top.
        If iRET <> 1 Then

            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMImprimeItemECF = True
                ZPMImprimeItemECF = True
            End If
        End If
    End Function


    ''' <summary>
    ''' Prints free text inside an open linked receipt. Success needs a return of 1 and an error
    ''' code of 0. ZPMImprimeTEFECF calls it block by block.
    ''' </summary>
    Public Function ZPMImprimeTextoVinculadoECF(TextoVinculado As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMImprimeTextoVinculadoECF = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "TextoLivre", TextoVinculado, 7)
        iRET = DLLG2_ExecutaComando(PegaPorta, "ImprimeTexto")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMImprimeTextoVinculadoECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMImprimeTextoVinculadoECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMImprimeTextoVinculadoECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Issues a non-fiscal item with the given code and value. ZPMImprimeSangriaECF passes "00" and
    ''' ZPMImprimeSuprimentoECF passes "01".
    ''' </summary>
    Public Function ZPMImprimeTextoNaoFiscalECF(Indice As String, Valor As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMImprimeTextoNaoFiscalECF = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "CodNaoFiscal", Indice, 9)
        DLLG2_AdicionaParam(PegaPorta, "Valor", Valor, 6)
        iRET = DLLG2_ExecutaComando(PegaPorta, "EmiteItemNaoFiscal")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMImprimeTextoNaoFiscalECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMImprimeTextoNaoFiscalECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMImprimeTextoNaoFiscalECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Opens a management report, prints the text, and closes it with ZPMFechaCupomECF(" "). Text
    ''' longer than 492 characters is written to a temporary file and sent in blocks of up to 10
    ''' lines. For example, 25 lines go out as blocks of 10, 10 and 5. Shorter text goes out in one
    ''' call.
    ''' </summary>
    Public Function ZPMImprimeRelatorioGerencialECF(TextoECF As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMImprimeRelatorioGerencialECF = False

        ZPMTextoGerencial = ""
        Dim Cont As Integer = 0
        Dim ContErro As Integer = 0
        If ZPMAbreRelatorioGerencial() = False Then
            Exit Function
        End If
        If TextoECF.Length > 492 Then
            Dim ComCLS As ClassesMisterChefNet.ClasseFuncoesGerais = New ClassesMisterChefNet.ClasseFuncoesGerais
            Dim arzNome As String = "c:\ms\misterchefnet\gerencial.txt"
            Dim contespec As Integer
            Dim linhatexto As String
            If IO.File.Exists(arzNome) Then
                Kill(arzNome)
            End If
            If Util.FileIO.Grava_Arquivo_Texto(arzNome, TextoECF) = False Then
                ZPMImprimeRelatorioGerencialECF = False
                Exit Function
            End If
            Dim sr As New System.IO.StreamReader(arzNome)
            linhatexto = ""
            ' linhatexto is built by concatenation and is never Nothing, so the loop ends only at
            ' the Exit While when a pass reads no lines.
            While linhatexto IsNot Nothing
                contespec = 1

                ' ReadLine returns Nothing at end of file, which ends the current block; a blank
                ' line is sent as a blank line.
                Do Until contespec > 10
                    Dim bufferTexto As String = sr.ReadLine()
                    If bufferTexto Is Nothing Then
                        Exit Do
                    End If
                    linhatexto = linhatexto & bufferTexto & vbCrLf
                    contespec = contespec + 1
                Loop

                If linhatexto = "" Then Exit While
                ' When a block fails and Continua is False, the reader is closed and False is
                ' returned without closing the report. When Continua is True, printing goes on
                ' with the next block.
                If Not ZPM_FI_RelatorioGerencial(linhatexto) Then
                    If Continua = True Then
                        ZPMImprimeRelatorioGerencialECF = True
                    Else
                        sr.Close()
                        ZPMImprimeRelatorioGerencialECF = False
                        Exit Function
                    End If
                End If
                linhatexto = ""
            End While
            If linhatexto <> "" Then
                iRET = 0
                If Not ZPM_FI_RelatorioGerencial(linhatexto) Then
                    If Continua = True Then
                        ZPMImprimeRelatorioGerencialECF = True
                    Else
                        ZPMImprimeRelatorioGerencialECF = False
                        Exit Function
                    End If
                End If
                linhatexto = ""
            End If
            sr.Close()

            ' After the last block the report is closed and True is returned whatever the close
            ' reports.
            ZPMFechaCupomECF(" ")
            Return True
        Else
            ' Short-text path: on a failure, Continua chooses the result and the report is left
            ' open. On success the report is closed.
            If Not ZPM_FI_RelatorioGerencial(TextoECF) Then
                If Continua = True Then
                    ZPMImprimeRelatorioGerencialECF = True
                Else
                    ZPMImprimeRelatorioGerencialECF = False
                End If
                Exit Function
            End If
            ZPMRetornoTexto = ZPMRetornoTexto.Trim
            ZPMFechaCupomECF(" ")
            ZPMImprimeRelatorioGerencialECF = True
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Returns True unconditionally, so the retry prompt in ZPMImprimeTEFADMECF under
    ''' TentarNovamente is never shown.
    ''' </summary>
    Public Function ZPMVerificaImpressoraLigada() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Prints a card-payment receipt file as a linked receipt tied to the previous payment. For
    ''' files whose names contain one of the listed markers, only the quoted text of lines starting
    ''' "029" is kept. If the linked receipt cannot be opened or printed and the user chooses to
    ''' retry, the same file is printed as a management report by ZPMImprimeTEFADMECF.
    ''' </summary>
    Public Function ZPMImprimeTEFECF(arqTEF As String, NumeroViasTef As Integer) As Boolean
        Dim arzTexto As String
        Dim FuncoesTEF As ClassesMisterChefNet.ClasseFuncoesGerais = New ClassesMisterChefNet.ClasseFuncoesGerais

        Dim sr As New System.IO.StreamReader(arqTEF)
        arzTexto = ""

        Try
            While arzTexto IsNot Nothing
                Dim linhaarq As String = sr.ReadLine()
                If linhaarq Is Nothing Then Exit While
                ' Example for a marked file: the line `029-001 = "TEXTO"` keeps what follows its
                ' first quote, with the remaining quotes removed, giving "TEXTO". Lines not
                ' starting "029" are dropped. Files of any other name are copied line by line.
                If InStr(UCase(arqTEF), "DIAL") _
                Or InStr(UCase(arqTEF), "DISKTEF") _
                Or InStr(UCase(arqTEF), "HIPERTEF") _
                Or InStr(UCase(arqTEF), "TEF_DISC") _
                Or InStr(UCase(arqTEF), "CLIENT") Then
                    Dim ox As Integer = InStr(linhaarq, Chr(34))
                    If Mid(linhaarq, 1, 3) = "029" Then
                        If ox > 0 Then
                            Dim tmp As String = Mid(linhaarq, ox + 1, linhaarq.Length - 1)
                            arzTexto = arzTexto & Replace(tmp, Chr(34), "") & vbCrLf
                        End If
                    End If
                Else
                    arzTexto = arzTexto & linhaarq & vbCrLf
                End If
            End While
        Catch ex As Exception
        End Try

        sr.Close()
        ' Two blank lines are added after the receipt text, so each printed copy ends with
        ' spacing.
        arzTexto = arzTexto + " " & vbCrLf
        arzTexto = arzTexto + " " & vbCrLf
        ' Any open document is closed before the linked receipt is opened, because
        ' ZPMAbreCrEditoDebitoECF opens a new one.
        Call ZPMFechaCupomECF("")
        If ZPMAbreCrEditoDebitoECF() = False Then
            'tenta fechar para nova reimpressão
            If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                'Fecha Comprovante TEF 
                ZPMFechaCupomECF("")
                Exit Function
            End If
            Call ZPMFechaCupomECF("")
            If ZPMImprimeTEFADMECF(arqTEF, NumeroViasTef) = False Then Exit Function
            Return True
        End If

        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMImprimeTEFECF = False
        ' Only files with one of the markers keep the requested number of copies. Any other file
        ' prints once.
        If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
            NumeroViasTef = 1
        End If

        ' Above 618 characters the text goes through the temporary file in blocks of up to 10
        ' lines. The file is reopened for each copy, and two blank lines are printed after each
        ' copy.
        If arzTexto.Length > 618 Then
            'gerar arquivo

            Dim arzNome As String = "c:\ms\misterchefnet\gerencial.txt"
            If IO.File.Exists(arzNome) Then
                Kill(arzNome)
            End If
            If Util.FileIO.Grava_Arquivo_Texto(arzNome, arzTexto) = False Then
                ZPMImprimeTEFECF = False
                Exit Function
            End If

            'imprimir
            For intvia = 1 To NumeroViasTef

                Dim ContLinha As Integer = 0
                Dim Linha As String
                Dim sr2 As New System.IO.StreamReader(arzNome)
                Linha = ""
                While Linha IsNot Nothing
                    ContLinha = 1
                    Do Until ContLinha > 10
                        Dim Texto As String = sr2.ReadLine()
                        If Texto Is Nothing Then
                            Exit Do
                        End If
                        Linha = Linha & Texto & vbCrLf
                        ContLinha = ContLinha + 1
                    Loop
                    If Linha = "" Then Exit While
                    iRET = 0
                    ' A failed block asks the user. No closes the document and returns False. Yes
                    ' closes it and reprints the whole receipt through ZPMImprimeTEFADMECF,
                    ' returning True if that succeeds.
                    If ZPMImprimeTextoVinculadoECF(Linha) = False Then

                        If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                            'termino das linhas
                            ZPMFechaCupomECF("")
                            Exit Function
                        End If
                        'Fecha Comprovante TEF 
                        Call ZPMFechaCupomECF("")
                        If ZPMImprimeTEFADMECF(arqTEF, NumeroViasTef) = False Then Exit Function
                        Return True
                    End If
                    Linha = ""
                End While
                If Linha <> "" Then
                    iRET = 0
                    If ZPMImprimeTextoVinculadoECF(arzTexto) = False Then
                        If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                            'termino das linhas
                            ZPMFechaCupomECF("")
                            Exit Function
                        End If
                        'Fecha Comprovante TEF 
                        Call ZPMFechaCupomECF("")
                        If ZPMImprimeTEFADMECF(arqTEF, NumeroViasTef) = False Then Exit Function
                        Return True
                    End If
                    Linha = ""
                End If

                sr2.Close()
                arzTexto = vbCrLf & vbCrLf
                Call ZPMImprimeTextoVinculadoECF(arzTexto)
            Next
            ' A failed close of the linked receipt asks the user. Choosing to retry reprints the
            ' whole receipt as a management report.
            If ZPMFechaCupomECF("") = False Then
                If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                    'Fecha Comprovante TEF 
                    Call ZPMFechaCupomECF("")
                Else
                    'Fecha Comprovante TEF 
                    Call ZPMFechaCupomECF("")
                    If ZPMImprimeTEFADMECF(arqTEF, NumeroViasTef) = False Then Exit Function
                    Return True
                End If
            Else
                Return True
            End If

        Else

            ' Short text: the whole receipt is sent once per copy through
            ' ZPMImprimeTextoVinculadoECF, with the same fallback to ZPMImprimeTEFADMECF on
            ' failure.
            For intvia = 1 To NumeroViasTef
                If ZPMImprimeTextoVinculadoECF(arzTexto) = False Then
                    If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                        'termino das linhas
                        ZPMFechaCupomECF("")
                        Exit Function
                    End If
                    'Fecha Comprovante TEF 
                    Call ZPMFechaCupomECF("")
                    If ZPMImprimeTEFADMECF(arqTEF, NumeroViasTef) = False Then Exit Function
                    Return True
                End If
            Next
            If ZPMFechaCupomECF("") = False Then
                If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                    'Fecha Comprovante TEF 
                    Call ZPMFechaCupomECF("")
                Else
                    'Fecha Comprovante TEF 
                    Call ZPMFechaCupomECF("")
                    If ZPMImprimeTEFADMECF(arqTEF, NumeroViasTef) = False Then Exit Function
                    Return True
                End If
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Prints a card-payment receipt file as a management report rather than a linked receipt,
    ''' using the same line filtering as ZPMImprimeTEFECF. On any failure where the user picks
    ''' retry, control goes back to TentarNovamente. That closes the document and reopens the
    ''' report, and every copy is printed again from the start.
    ''' </summary>
    Public Function ZPMImprimeTEFADMECF(arqTEF As String, NumeroViasTef As Integer) As Boolean
        Dim arzTexto As String
        Dim FuncoesTEF As ClassesMisterChefNet.ClasseFuncoesGerais = New ClassesMisterChefNet.ClasseFuncoesGerais

        Dim sr As New System.IO.StreamReader(arqTEF)
        arzTexto = ""

        Try
            While arzTexto IsNot Nothing
                Dim linhaAdm = sr.ReadLine()
                If linhaAdm Is Nothing Then Exit While
                If InStr(UCase(arqTEF), "DIAL") _
                Or InStr(UCase(arqTEF), "DISKTEF") _
                Or InStr(UCase(arqTEF), "HIPERTEF") _
                Or InStr(UCase(arqTEF), "TEF_DISC") _
                Or InStr(UCase(arqTEF), "CLIENT") Then
                    Dim ox As Integer = InStr(linhaAdm, Chr(34))
                    If Mid(linhaAdm, 1, 3) = "029" Then
                        If ox > 0 Then
                            Dim tmp As String = Mid(linhaAdm, ox + 1, linhaAdm.Length - 1)
                            arzTexto = arzTexto & Replace(tmp, Chr(34), "") & vbCrLf
                        End If
                    End If
                Else
                    arzTexto = arzTexto & linhaAdm & vbCrLf
                End If
            End While
        Catch ex As Exception
        End Try

        sr.Close()
        arzTexto = arzTexto + " " & vbCrLf
        arzTexto = arzTexto + " " & vbCrLf

TentarNovamente:
        If ZPMVerificaImpressoraLigada() = False Then
            'tenta fechar para nova reimpressão
            If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                'Fecha Comprovante TEF 
                ZPMFechaCupomECF("")
                Exit Function
            End If
            GoTo TentarNovamente
        End If

        ' Any open document is closed first, so the report can be opened.
        Call ZPMFechaCupomECF("")

        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo

' A failed report open asks the user. Yes tries the open again, and No closes the document and
' returns False.
AbreADM:
        If ZPMAbreRelatorioGerencial() = False Then
            If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                'termino das linhas
                ZPMFechaCupomECF("")
                Exit Function
            End If
            GoTo AbreADM
        End If

        If arzTexto.Length > 618 Then
            'gerar arquivo

            Dim arzNome As String = "c:\ms\misterchefnet\gerencial.txt"
            If IO.File.Exists(arzNome) Then
                Kill(arzNome)
            End If
            If Util.FileIO.Grava_Arquivo_Texto(arzNome, arzTexto) = False Then
                ZPMImprimeTEFADMECF = False
                Exit Function
            End If

            ' As in ZPMImprimeTEFECF, files without a marker are limited to one copy, but here
            ' only on the long-text path. The short path below prints NumeroViasTef copies for any
            ' file.
            If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                NumeroViasTef = 1
            End If

            'imprimir
            For intvia = 1 To NumeroViasTef

                Dim ContLinha As Integer = 0
                Dim Linha As String
                Dim sr2 As New System.IO.StreamReader(arzNome)
                Linha = ""
                While Linha IsNot Nothing
                    ContLinha = 1
                    ' As in the other block readers in this module, only end of file (Is Nothing)
                    ' ends a block here. Blank lines are printed and do not stop the report.
                    Do Until ContLinha > 10
                        Dim Texto As String = sr2.ReadLine()
                        If Texto Is Nothing Then
                            Exit Do
                        End If
                        Linha = Linha & Texto & vbCrLf
                        ContLinha = ContLinha + 1
                    Loop
                    If Linha = "" Then Exit While
                    iRET = 0
                    ' A failed block returns to TentarNovamente, which restarts the whole
                    ' printout, including the copies already printed.
                    If ZPM_FI_RelatorioGerencial(Linha) = False Then

                        If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                            'termino das linhas
                            ZPMFechaCupomECF("")
                            Exit Function
                        End If
                        GoTo TentarNovamente
                    End If
                    Linha = ""
                End While
                If Linha <> "" Then
                    iRET = 0
                    If ZPM_FI_RelatorioGerencial(arzTexto) = False Then
                        If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                            'Fecha Comprovante TEF 
                            Call ZPMFechaCupomECF("")
                            Exit Function
                        End If
                        GoTo TentarNovamente
                    End If
                    Linha = ""
                End If

                sr2.Close()
            Next
            If ZPMFechaCupomECF("") = False Then
                If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                    'termino das linhas
                    ZPMFechaCupomECF("")
                    Exit Function
                Else
                    GoTo TentarNovamente
                End If
            Else
                ZPMImprimeTEFADMECF = True
                Exit Function
            End If
        Else

            For intvia = 1 To NumeroViasTef
                If ZPM_FI_RelatorioGerencial(arzTexto) = False Then
                    If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                        'termino das linhas
                        ZPMFechaCupomECF("")
                        Exit Function
                    End If
                    GoTo TentarNovamente
                End If
            Next
            If ZPMFechaCupomECF("") = False Then
                If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "TEF") = MsgBoxResult.No Then
                    'termino das linhas
                    ZPMFechaCupomECF("")
                    Exit Function
                Else
                    GoTo TentarNovamente
                End If
            Else
                ZPMImprimeTEFADMECF = True
                Exit Function
            End If

        End If
    End Function

    ''' <summary>
    ''' Prints a voucher amount as a management report. The text carries "\x1B!\x20" and "\x1B!\x00"
    ''' around the amount. VB strings have no backslash escapes, so these go to the driver as those
    ''' literal characters.
    ''' </summary>
    Public Function ZPMImprimeValeECF(TipoContraVale As String, ValorECF As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMImprimeValeECF = False
        iRET = 0
        Dim ComprovanteNaoFiscal As String
        ComprovanteNaoFiscal = ""
        ComprovanteNaoFiscal = ComprovanteNaoFiscal & vbCrLf
        ComprovanteNaoFiscal = ComprovanteNaoFiscal & "\x1B!\x20" & _
            "Contra-Vale : " & vbCrLf
        ComprovanteNaoFiscal = ComprovanteNaoFiscal & FormatNumber(ValorECF, 2) & "\x1B!\x00"
        If ZPMImprimeRelatorioGerencialECF(ComprovanteNaoFiscal) = True Then
            ZPMImprimeValeECF = True
        Else
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Prints a memory reading over a date range. Dates are expected as "dd/MM/yyyy" and are sent
    ''' as "dd/MM/yy". For example, "aa/bb/ccdd" becomes "aa/bb/dd". SerialECF picks destination
    ''' "S", otherwise "I".
    ''' </summary>
    Public Function ZPMLeituraMemoriaDataECF(Data1ECF As String, Data2ECF As String, SerialECF As Boolean) As Boolean
        Dim DESCR As String
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMLeituraMemoriaDataECF = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "DataInicial", Left(Data1ECF, 2) & "/" & Mid(Data1ECF, 4, 2) & "/" & Mid(Data1ECF, 9, 2), 2)
        DLLG2_AdicionaParam(PegaPorta, "DataFinal", Left(Data2ECF, 2) & "/" & Mid(Data2ECF, 4, 2) & "/" & Mid(Data2ECF, 9, 2), 2)

        If SerialECF = True Then
            DLLG2_AdicionaParam(PegaPorta, "Destino", "S", 7)
        Else
            DLLG2_AdicionaParam(PegaPorta, "Destino", "I", 7)
        End If

        ' The Boolean True is passed to a String parameter, so the driver receives its text form.
        DLLG2_AdicionaParam(PegaPorta, "LeituraSimplificada", True, 0)

        If DLLG2_ExecutaComando(PegaPorta, "EmiteLeituraMF") < 0 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            DESCR = DLLG2_ObtemRetornos(PegaPorta, DESCR, 100)
            ' On code 15009 a Z reduction runs, but the reading is not retried. The error is still
            ' shown and False is returned, after the paper is advanced.
            If ZPMCodErro = 15009 Then
                If ZPMReducaoZECF() = False Then
                    ZPMLeituraMemoriaDataECF = False
                    Exit Function
                End If
            End If
            ZPMAvancaPapel("200")
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMLeituraMemoriaDataECF = False
            Exit Function
        End If
        ZPMAvancaPapel("200")
        ZPMLeituraMemoriaDataECF = True
    End Function

    ''' <summary>
    ''' Same memory reading as above but selected by a range of reduction numbers. On failure the
    ''' paper is not advanced. On success it is advanced by 200.
    ''' </summary>
    Public Function ZPMLeituraMemoriaReducoesECF(Reducao1ECF As String, Reducao2ECF As String, SerialECF As Boolean) As Boolean
        Dim DESCR_ As String
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMLeituraMemoriaReducoesECF = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)

        If SerialECF = True Then
            DLLG2_AdicionaParam(PegaPorta, "Destino", "S", 7)
        Else
            DLLG2_AdicionaParam(PegaPorta, "Destino", "I", 7)
        End If
        DLLG2_AdicionaParam(PegaPorta, "ReducaoInicial", Reducao1ECF, 9)
        DLLG2_AdicionaParam(PegaPorta, "ReducaoFinal", Reducao2ECF, 9)
        DLLG2_AdicionaParam(PegaPorta, "LeituraSimplificada", True, 0)

        If DLLG2_ExecutaComando(PegaPorta, "EmiteLeituraMF") < 0 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            DESCR_ = DLLG2_ObtemRetornos(PegaPorta, DESCR_, 100)
            If ZPMCodErro = 15009 Then
                If ZPMReducaoZECF() = False Then
                    ZPMLeituraMemoriaReducoesECF = False
                    Exit Function
                End If
            End If
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMLeituraMemoriaReducoesECF = False
            Exit Function
        End If
        ZPMAvancaPapel("200")
        ZPMLeituraMemoriaReducoesECF = True
    End Function
    ''' <summary>
    ''' Prints one block of free text in an open report. Only a negative driver result counts as
    ''' failure, and the error code is not checked on other results. Code 15009 triggers a Z
    ''' reduction and one retry, just as in ZPMAbreRelatorioGerencial.
    ''' </summary>
    Public Function ZPM_FI_RelatorioGerencial(Texto As String) As Boolean
        Dim Cont As Integer = 0
Repetir:
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPM_FI_RelatorioGerencial = False
        iRET = 0
        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "TextoLivre", Texto, 7)
        iRET = DLLG2_ExecutaComando(PegaPorta, "ImprimeTexto")

        If iRET < 0 Then

            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)

            If ZPMCodErro = 15009 Then
                If ZPMReducaoZECF() = False Then
                    Exit Function
                End If
                Cont += 1
                If Cont = 1 Then
                    GoTo Repetir
                End If
            End If
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPM_FI_RelatorioGerencial = False
        Else
            ZPM_FI_RelatorioGerencial = True
            ZPMRetornoTexto = ZPMRetornoTexto.Trim
        End If
    End Function

    ''' <summary>
    ''' Prints an X reading to destination "I" with an empty operator. Only a negative result is a
    ''' failure, and success advances the paper by 200.
    ''' </summary>
    Public Function ZPMLeituraXECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMLeituraXECF = False
        iRET = 0
        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "Destino", "I", 7)
        DLLG2_AdicionaParam(PegaPorta, "Operador", "", 7)
        iRET = DLLG2_ExecutaComando(PegaPorta, "EmiteLeituraX")

        If iRET < 0 Then

            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMLeituraXECF = False
        Else
            ZPMAvancaPapel("200")
            ZPMLeituraXECF = True
            ZPMRetornoTexto = ZPMRetornoTexto.Trim
        End If
    End Function

    ''' <summary>
    ''' Issues the Z reduction with no parameters. Several methods call it when they meet code
    ''' 15009. Its message boxes and error fields replace those of the caller that triggered it.
    ''' </summary>
    Public Function ZPMReducaoZECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMReducaoZECF = False
        iRET = 0
        DLLG2_LimpaParams(PegaPorta)
        iRET = DLLG2_ExecutaComando(PegaPorta, "EmiteReducaoZ")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMReducaoZECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMReducaoZECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMReducaoZECF = True
            End If
        End If


    End Function

    ''' <summary>
    ''' A zero amount returns True without contacting the printer. Otherwise the amount goes out as
    ''' ValorAcrescimo with 2 decimals, positive for a surcharge and negated for a discount. For
    ''' example, a discount of "5" is sent as -5 formatted to 2 decimals. CDbl throws if
    ''' ValorAcrescDesc is not numeric.
    ''' </summary>
    Public Function ZPMTotalizaECF(ValorAcrescDesc As String, Acrescimo As Boolean) As Boolean
        Dim ECF_OP As String
        'CASO O VALOR SEJA IGUAL A ZERO SERÁ OU NÃO EXECUTADO
        If CDbl(ValorAcrescDesc) = 0 Then
            ZPMTotalizaECF = True
            Exit Function
        End If

        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMTotalizaECF = False

        If CDbl(ValorAcrescDesc) = 0 Then
            Acrescimo = True
        End If

        If Acrescimo = True Then
            ECF_OP = "A"
        Else
            ECF_OP = "D"
        End If

        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "Cancelar", False, 0)

        If Acrescimo = True Then
            DLLG2_AdicionaParam(PegaPorta, "ValorAcrescimo", FormatNumber(CDbl(ValorAcrescDesc), 2), 6)
        Else
            DLLG2_AdicionaParam(PegaPorta, "ValorAcrescimo", FormatNumber(-CDbl(ValorAcrescDesc), 2), 6)
        End If

        iRET = DLLG2_ExecutaComando(PegaPorta, "AcresceSubtotal")

        If iRET <> 1 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia)
            ZPMTotalizaECF = False
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
                ZPMTotalizaECF = False
            Else
                ZPMRetornoTexto = ZPMRetornoTexto.Trim
                ZPMTotalizaECF = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Defines a non-fiscal total with the given code, name and type. The error code is checked
    ''' only when the command returns a positive value. A zero or negative return shows nothing.
    ''' </summary>
    Public Function ZPMGravaDocNaoFiscal(CodigoNaoFiscal As String, NomeNaoFiscal As String, TipoNaoFiscal As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "CodNaoFiscal", CodigoNaoFiscal, 9)
        DLLG2_AdicionaParam(PegaPorta, "NomeNaoFiscal", NomeNaoFiscal, 7)
        DLLG2_AdicionaParam(PegaPorta, "TipoNaoFiscal", TipoNaoFiscal, 0)

        If DLLG2_ExecutaComando(PegaPorta, "DefineNaoFiscal") > 0 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            End If
        End If
    End Function

    ''' <summary>
    ''' Defines a payment method. A TipoVinculado of "1" allows linked receipts for it, and any
    ''' other value disallows them. As in ZPMGravaDocNaoFiscal, an error is shown only after a
    ''' positive return with a non-zero error code.
    ''' </summary>
    Public Function ZPMGravaFormaPagamento(CodigoForma As String, NomeForma As String, TipoVinculado As String) As Boolean

        '*** PRIMEIRO PARAMETRO
        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "CodMeioPagamentoProgram", CodigoForma, 9)
        DLLG2_AdicionaParam(PegaPorta, "NomeMeioPagamento", NomeForma, 7)
        If TipoVinculado = "1" Then  'AS 3 PRIMEIRA FORMAS DO METODO E O VINCULADO , SÃO PADRÃO E DEFAULT DA IMPRESSORA
            DLLG2_AdicionaParam(PegaPorta, "PermiteVinculado", True, 0)
        Else
            DLLG2_AdicionaParam(PegaPorta, "PermiteVinculado", False, 0)
        End If
        If DLLG2_ExecutaComando(PegaPorta, "DefineMeioPagamento") > 0 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            If ZPMCodErro <> 0 Then
                MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")

            End If
        End If
    End Function
    ''' <summary>
    ''' IndicePgto is not used. The read always asks for TotalDocMeioPagamento[03], the card code
    ''' sent by ZPMAbreCrEditoDebitoECF. The amount is kept from character 12 of the reply.
    ''' </summary>
    Public Function ZPMChecaValorCupomAnteriorECF(IndicePgto As String) As Boolean
        Dim ECF_Retorno As String

        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMChecaValorCupomAnteriorECF = False

        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeDadoMonetario", "TotalDocMeioPagamento[03]", 7)

        If DLLG2_ExecutaComando(PegaPorta, "LeMoeda") > 0 Then
            ECF_Retorno = DLLG2_ObtemRetornos(PegaPorta, ECF_Retorno, 5000)
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMChecaValorCupomAnteriorECF = False
            Exit Function
        End If
        ZPMRetornoTexto = Mid(ECF_Retorno, 12)
        ZPMChecaValorCupomAnteriorECF = True
    End Function

    ''' <summary>
    ''' Same reading as ZPMChecaVendaBruta, with a larger reply buffer, without the KeyBloqueado
    ''' call, and with the fixed buffer emptied first.
    ''' </summary>
    Public Function ZPMVendaBruta(IndicePgto As String) As Boolean
        Dim ECF_Retorno As String

        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMVendaBruta = False

        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeDadoMonetario", "TotalDiaVendaBruta", 7)

        If DLLG2_ExecutaComando(PegaPorta, "LeMoeda") > 0 Then
            ECF_Retorno = DLLG2_ObtemRetornos(PegaPorta, ECF_Retorno, 5000)
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMVendaBruta = False
            Exit Function
        End If
        ZPMRetornoTexto = Mid(ECF_Retorno, 12)
        ZPMVendaBruta = True
    End Function
    ''' <summary>
    ''' Cash withdrawal: opens a non-fiscal document, issues item "00" with the amount, and closes.
    ''' No payment is registered, unlike ZPMImprimeSuprimentoECF.
    ''' </summary>
    Public Function ZPMImprimeSangriaECF(ValorECF As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMImprimeSangriaECF = False
        iRET = 0
        If ZPMAbreCupomNaoFiscalECF() = False Then Exit Function
        If ZPMImprimeTextoNaoFiscalECF("00", ValorECF) = False Then Exit Function
        If ZPMFechaCupomECF("") = False Then
        Else
            ZPMImprimeSangriaECF = True
        End If
        Exit Function


    End Function

    ''' <summary>
    ''' Cash supply: item "01", then a "Dinheiro" payment of the same amount, then the close. Any
    ''' failed step returns False and leaves the later steps undone.
    ''' </summary>
    Public Function ZPMImprimeSuprimentoECF(ValorECF As String) As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMImprimeSuprimentoECF = False
        iRET = 0
        If ZPMAbreCupomNaoFiscalECF() = False Then Exit Function
        If ZPMImprimeTextoNaoFiscalECF("01", ValorECF) = False Then Exit Function
        If ZPMFormaPagamentoECF("Dinheiro", ValorECF) = False Then Exit Function
        If ZPMFechaCupomECF("") = False Then
        Else
            ZPMImprimeSuprimentoECF = True
        End If
        Exit Function
    End Function
    ''' <summary>
    ''' Reads EstadoFiscal and sets ZPMRetornoTexto to "1" only when the value after the first 13
    ''' characters is exactly "2", otherwise "0". The Boolean result only reports whether the read
    ''' succeeded. A failed read returns False with no message.
    ''' </summary>
    Public Function ZPMChecaCupomFiscalECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMChecaCupomFiscalECF = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeInteiro", "EstadoFiscal", 7)

        If DLLG2_ExecutaComando(PegaPorta, "LeInteiro") > 0 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            Dim arzRetorno2 As String

            arzRetorno2 = DLLG2_ObtemRetornos(PegaPorta, arzRetorno2, 100)
            Dim Temp = Mid(arzRetorno2, 14)
            If Temp = "2" Then
                ZPMRetornoTexto = "1"
            Else
                ZPMRetornoTexto = "0" 'ok
            End If
            ZPMChecaCupomFiscalECF = True
        End If
    End Function
    ''' <summary>
    ''' Same EstadoFiscal read, but it flags "1" when the value is exactly "64".
    ''' </summary>
    Public Function ZPMChecaCupomVinculado() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMChecaCupomVinculado = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeInteiro", "EstadoFiscal", 7)

        If DLLG2_ExecutaComando(PegaPorta, "LeInteiro") > 0 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            Dim arzRetorno2 As String

            arzRetorno2 = DLLG2_ObtemRetornos(PegaPorta, arzRetorno2, 100)
            Dim Temp = Mid(arzRetorno2, 14)
            If Temp = "64" Then
                ZPMRetornoTexto = "1"
            Else
                ZPMRetornoTexto = "0" 'ok
            End If
            ZPMChecaCupomVinculado = True
        End If
    End Function

    ''' <summary>
    ''' Same EstadoFiscal read, but it flags "1" when the value is exactly "32".
    ''' </summary>
    Public Function ZPMChecaGerencial() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMChecaGerencial = False
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeInteiro", "EstadoFiscal", 7)

        If DLLG2_ExecutaComando(PegaPorta, "LeInteiro") > 0 Then
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            Dim arzRetorno2 As String

            arzRetorno2 = DLLG2_ObtemRetornos(PegaPorta, arzRetorno2, 100)
            Dim Temp = Mid(arzRetorno2, 14)
            If Temp = "32" Then
                ZPMRetornoTexto = "1"
            Else
                ZPMRetornoTexto = "0" 'ok
            End If
            ZPMChecaGerencial = True
        End If
    End Function

    ''' <summary>
    ''' Returns the printer number text with "ValorInteiro=" removed and trimmed.
    ''' ZPMChecaDadosUltimaReducao reads the same value but keeps only its last 3 characters.
    ''' </summary>
    Public Function ZPMRetornaNumeroECF() As Boolean
        ZPMRetornoErro = ""
        ZPMRetornoTextoFixo = ""
        ZPMRetornoTexto = ZPMRetornoTextoFixo
        ZPMRetornaNumeroECF = False
        Dim ECF_Retorno As String
        iRET = 0

        DLLG2_LimpaParams(PegaPorta)
        DLLG2_AdicionaParam(PegaPorta, "NomeInteiro", "ECF", 7)

        If DLLG2_ExecutaComando(PegaPorta, "LeInteiro") > 0 Then
            ECF_Retorno = DLLG2_ObtemRetornos(PegaPorta, ECF_Retorno, 5000)
        Else
            ZPMNomeErro = DLLG2_ObtemNomeErro(PegaPorta, ZPMNomeErro, 0)
            ZPMCodErro = DLLG2_ObtemCodErro(PegaPorta)
            ZPMCircunstancia = DLLG2_ObtemCircunstancia(PegaPorta, ZPMCircunstancia, 200)
            MsgBox("Erro: " & ZPMNomeErro & " - " & ZPMCircunstancia, MsgBoxStyle.Critical, "ECF")
            ZPMRetornaNumeroECF = False
            Exit Function
        End If
        ZPMRetornoTexto = Replace(ECF_Retorno, "ValorInteiro=", "")
        ZPMRetornoTexto = Trim(ZPMRetornoTexto)


        ZPMRetornaNumeroECF = True

    End Function

End Module
