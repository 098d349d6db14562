' Wraps the Sweda fiscal printer (ECF) library routines used by the point-of-sale code: opening
' the port, opening receipts and management reports, cancelling, reading tax rates, setting
' truncation and exporting the fiscal memory (MFD). Almost every function follows the same
' pattern: clear the form with frmClear(-1), reset the shared iRET, call an ECF_ routine and treat
' a return of 1 as success. On failure, SwedaRetornoECF collects the error, and the module-wide
' ErroLeve flag decides whether the caller still gets True. Results travel through the shared
' SwedaRetornoTexto, so its value must be read right after the call that sets it. Exceptions only
' raise a message box, and the function returns whatever value was set before the throw.
Option Strict Off
Option Explicit On

Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes
Imports ClassesMisterChefNet
Imports System.IO

Partial Module ClassesSweda

    ''' <summary>
    ''' TipoDownload "D" means the range is given as dates, and "C" means it is given as COO
    ''' counters; any other value leaves Tipo empty and the inputs unformatted. For example, "1234"
    ''' with "C" becomes "0001234".
    ''' </summary>
    Public Function SwedaLeituraArquivoMFDECF(ByVal DadoInicial As String, ByVal DadoFinal As String, ByVal TipoDownload As String, ByVal TipoLayout As Integer) As Boolean
        Dim ArqTXT As String
        ' 0=Simplificado(Geral), 1= Detalhado(Geral), 2= Simplificado(Data), 3= Detalhado(Data), 4= Simplificado(Cooo), 5= Detalhado(Cooo)
        SwedaLeituraArquivoMFDECF = False
        frmClear(-1)
        Dim Tipo As String = String.Empty


        Try

            If TipoDownload = "D" Then
                DadoInicial = Format(CDate(DadoInicial), "dd/MM/yyyy")
                DadoFinal = Format(CDate(DadoFinal), "dd/MM/yyyy")
                Tipo = "1"
            ElseIf TipoDownload = "C" Then
                If TipoLayout = 9 Then
                    DadoInicial = Format(CInt(DadoInicial), "0000000")
                    DadoFinal = Format(CInt(DadoFinal), "0000000")
                Else
                    DadoInicial = Format(CInt(DadoInicial), "0000000")
                    DadoFinal = Format(CInt(DadoFinal), "0000000")
                End If

                Tipo = "2"

                ' Simplified layouts (0, 2, 4) cannot be produced for a COO range, so the function
                ' warns and returns True to show the request was handled.
                If TipoLayout = 0 Or TipoLayout = 2 Or TipoLayout = 4 Then
                    MsgBox("Tipo de relatório não suportado pela sweda com intervalo em COO!", MsgBoxStyle.Exclamation, Config.paf_aplicativo)
                    SwedaLeituraArquivoMFDECF = True
                    Exit Function
                End If

            End If

            iRET = 0
            ' The result of this fixed-range call is overwritten by the calls below, so only they
            ' decide success.
            iRET = ECF_ReproduzirMemoriaFiscalMFD("2", "011012", "311012", "C:\SWEDA\ARQUIVO.TXT", "")

            ' Layout 9 reproduces the fiscal memory straight into C:\Sweda\Cotepe.txt. Other
            ' layouts first download into DOWNLOAD.TXT and reproduce only when that download
            ' returned 1.
            If TipoLayout = 9 Then
                iRET = ECF_ReproduzirMemoriaFiscalMFD(2, DadoInicial, DadoFinal, "C:\Sweda\Cotepe.txt", "")
            Else
                iRET = ECF_DownloadMFD("DOWNLOAD.TXT", Tipo, DadoInicial, DadoFinal, "1")
                If iRET = 1 Then iRET = ECF_ReproduzirMemoriaFiscalMFD(2, DadoInicial, DadoFinal, "C:\Sweda\Cotepe.txt", "")
            End If

            ' Under Option Strict Off, Trim converts the numeric iRET to text, so -27 matches
            ' "-27". Codes not listed get no specific message. Every failure leaves here: it
            ' returns True only when ErroLeve is set, and False otherwise.
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                Select Case Trim(iRET)
                    Case "-1"
                        MsgBox("Falta movimento em um dos arquivos binários", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Config.paf_aplicativo)
                    Case "-2"
                        MsgBox("Parâmetro inválido na função", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Config.paf_aplicativo)
                    Case "-3"
                        MsgBox("Não existe movimento", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Config.paf_aplicativo)
                    Case "-27"
                        MsgBox("Status do ECF diferente de 6,0,0,0 (ACK, ST1, ST2 e ST3)", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Config.paf_aplicativo)
                    Case "-30"
                        MsgBox("Função não implementada no ECF matricial", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Config.paf_aplicativo)
                End Select
                If ErroLeve = True Then
                    SwedaLeituraArquivoMFDECF = True
                    Exit Function
                End If
                Exit Function
            End If

            ' Called before the paths below that are built from Config.ConfigSerieECF.
            CapturaSerieECF(True)
            Dim strNomeArq As String
            strNomeArq = "Cotepe.txt"

            If TipoLayout = 9 Then

                ' Any previous Cotepe.txt in the download folder is removed first.
                If File.Exists(Config.CaminhoDownloadAplicativo & "\" & strNomeArq) Then
                    File.Delete(Config.CaminhoDownloadAplicativo & "\" & strNomeArq)
                End If
                If File.Exists("C:\Sweda\" & strNomeArq) Then

                    ComSEG.PAFGeraEAD("C:\Sweda\" & strNomeArq)
                    ' The result is set to True before the copy and move, so an exception in those
                    ' steps still returns True.
                    SwedaLeituraArquivoMFDECF = True
                    ComCLS.CopyPath("C:\Sweda\" & strNomeArq, "C:\Ms\MisterChefNet\")

                    ' The name follows the pattern MFD<serial>_<yyyyMMdd>_<HHmmss>.txt, so two
                    ' exports within the same second would produce the same target name.
                    ArqTXT = Config.CaminhoDownloadAplicativo & "\MFD" & Config.ConfigSerieECF & "_" & System.DateTime.Now.ToString("yyyyMMdd") & "_" & DateTime.Now.ToString("HHmmss") & ".txt"

                    ' Move takes Cotepe.txt out of C:\Sweda. If the file was missing at the check
                    ' above, the function returns False without any message.
                    System.IO.File.Move("C:\Sweda\" & strNomeArq, ArqTXT)
                    MsgBox("O arquivo (" & ArqTXT & ") foi gerado !", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, Config.paf_nome)
                End If
                Exit Function

            ElseIf TipoLayout = "1" Then
                ' This branch handles layout 1. The String "1" is compared with the Integer under
                ' Option Strict Off and matches TipoLayout = 1.
                Dim File_Binari() As String
                Dim ArqBinario As String
                Dim CaminhoSaida As String
                Dim CaminhoSwedaBinario As String

                ' Only the first *.MFD file found in C:\<serial> is used. If none exists, indexing
                ' the empty array throws and control goes to the Catch block.
                File_Binari = Directory.GetFiles("C:\" & Config.ConfigSerieECF, "*.MFD")
                ArqBinario = File_Binari(0)

                CaminhoSaida = Config.CaminhoDownloadAplicativo & "\" & Config.NomeArquivoMFD & ".mfd"
                CaminhoSwedaBinario = Config.CaminhoDownloadAplicativo & "\" & Config.NomeArquivoMFD & ".txt"

                ' The binary is copied as <NomeArquivoMFD>.mfd, overwriting any earlier copy, and
                ' a signed .txt with the same base name is produced from it.
                System.IO.File.Copy(ArqBinario, CaminhoSaida, True)
                Dim clsSeg As New ClassesMisterChefNet.ClasseSegurancaInterna

                clsSeg.PAFGeraArquivoTextoAssinado(CaminhoSaida, CaminhoSwedaBinario)
                Dim msg As String = String.Format("O arquivo binário foi gerado com sucesso em {0}.", CaminhoSaida) & vbCrLf & "Deseja abrir o local do arquivo?"
                If MsgBox(msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo _
                 Or MsgBoxStyle.SystemModal, Config.paf_nome) = MsgBoxResult.Yes Then

                    System.Diagnostics.Process.Start(Config.CaminhoDownloadAplicativo)

                End If

                ' Answering No ends with True. Answering Yes continues to the formatted processing
                ' below.
                If MsgBox("Deseja gerar o arquivo formatado?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo _
                  Or MsgBoxStyle.SystemModal, Config.paf_nome) = MsgBoxResult.No Then

                    SwedaLeituraArquivoMFDECF = True
                    Exit Function

                End If
            End If

            ' Layouts other than 9 and the declined layout-1 case reach this point. The result is
            ' True only when the COTEPE processing of C:\Sweda\Cotepe.txt over the formatted range
            ' succeeds.
            If ComCLF.trataCOTEPE1704("C:\Sweda\" & strNomeArq, TipoLayout, DadoInicial, DadoFinal) = True Then
                SwedaLeituraArquivoMFDECF = True
            End If
        Catch Ex As Exception
            ' The error message is shown, and the result stays at the last value assigned.
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the serial port. A failed call still returns True when ErroLeve is set.
    ''' </summary>
    Public Function SwedaAberturaPortaECF() As Boolean
        SwedaAberturaPortaECF = False
        frmClear(-1)

        Try
            iRET = 0
            iRET = ECF_AbrePortaSerial()
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve = False Then SwedaAberturaPortaECF = False : Exit Function
                SwedaAberturaPortaECF = True : Exit Function
            End If

            ' The text left by earlier calls is only trimmed here; this call does not set it.
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaAberturaPortaECF = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Nome selects the report code from the ECF.ini file. When the document paper is out, the
    ''' report is not opened and the call is reported as successful.
    ''' </summary>
    Public Function SwedaAbreRelatorioGerencial(ByVal Nome As String) As Boolean
        SwedaAbreRelatorioGerencial = False
        frmClear(-1)

        Try
            Dim CódigoDB As String
            Dim ECFStatusByte As Integer = 0
            Dim stCMCSemPapel As Boolean = False

            iRET = 0
            iRET = ECF_StatusEstendidoMFD(ECFStatusByte)

            ' The higher bits are removed in descending order so that the value >= 4 test looks
            ' only at the no-paper bit. For example, 148 minus 128 gives 20, minus 16 gives 4,
            ' which flags no paper.
            If ECFStatusByte >= 128 Then ECFStatusByte -= 128 'CMCFiscal
            If ECFStatusByte >= 64 Then ECFStatusByte -= 64 'CMCFPH
            If ECFStatusByte >= 32 Then ECFStatusByte -= 32 'Nivel baixo papel de vistorias
            If ECFStatusByte >= 16 Then ECFStatusByte -= 16 'Nivel baixo papel de documentos
            If ECFStatusByte >= 8 Then ECFStatusByte -= 8 'Torre de memoria cheia
            If ECFStatusByte >= 4 Then stCMCSemPapel = True

            If stCMCSemPapel = True Then
                iRET = 1
            Else
                ' The key is Nome with "Cancelamentos" shortened to "Cancelament", then cut to 13
                ' characters. For example, "Cancelamentos Diversos" becomes "Cancelament D".
                CódigoDB = ComCLS.ReadConfig("ECF Gerencial", Mid(Replace(Nome, "Cancelamentos", "Cancelament"), 1, 13), "", "c:\ms\misterchefnet\PDV\ECF.ini")
                ' When no code is found, the user is warned and code "1" is used, which is sent as
                ' "01".
                If Trim(CódigoDB) = "" Then MsgBox("O tipo de Relatório Gerencial informado não foi encontrado no ECF: " & vbCrLf & vbCrLf & Nome & vbCrLf & vbCrLf & "Por favor, verifique!", MsgBoxStyle.Exclamation, Config.paf_nome) : CódigoDB = "1"
                iRET = 0
                iRET = ECF_AbreRelatorioGerencialMFD(Converters.C_dblCampo(CódigoDB).ToString("00"))
            End If

            ' Both sides of Or are evaluated, so SwedaRetornoECF always runs. Any returned text
            ' counts as failure even when iRET is 1.
            If iRET <> 1 Or SwedaRetornoECF(True) <> "" Then
                If ErroLeve = True Then GoTo Grava_Operacao Else SwedaAbreRelatorioGerencial = False : Exit Function
            End If

Grava_Operacao:
            SwedaAbreRelatorioGerencial = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only CNPJ_CPF, nome and endereco are passed to the printer. MostraErro controls whether
    ''' SwedaRetornoECF displays the error.
    ''' </summary>
    Public Function SwedaAbreCupomECF(ByVal CNPJ_CPF As String, _
                                      ByVal nome As String, _
                                      ByVal endereco As String, _
                                      ByVal UF As String, _
                                      ByVal SerieECF As String, _
                                      ByVal ComGTL As String, ByVal comTempECF As Boolean, _
                                      Optional ByVal MostraErro As Boolean = True) As Boolean

        SwedaAbreCupomECF = False
        frmClear(-1)

        Try

            ' In VB, comparing a String with Nothing is also true for "", so both cases end up as
            ' "".
            If CNPJ_CPF = Nothing Then CNPJ_CPF = ""

            iRET = 0
            iRET = ECF_AbreCupomMFD(CNPJ_CPF, nome, endereco)
            If iRET <> 1 Or SwedaRetornoECF(MostraErro) <> "" Then
                If ErroLeve = True Then GoTo Grava_Operacao Else SwedaAbreCupomECF = False : Exit Function
            End If

Grava_Operacao:
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaAbreCupomECF = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The COO and value passed in are replaced by values read from the printer, so the arguments
    ''' only provide the payment type.
    ''' </summary>
    Public Function SwedaAbreCupomVinculadoECF(ByVal TipoPagamentoECF As String, ByVal ValorECF As String, ByVal COOECF As String) As Boolean
        SwedaAbreCupomVinculadoECF = False
        frmClear(-1)

        Try
            ' Each read is preceded by a one-second pause, and SwedaRetornoTexto is copied
            ' immediately, before the next call overwrites it.
            DARUMA32.Sleep(1000)
            SwedaChecaCOOECF(True)
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            COOECF = SwedaRetornoTexto

            DARUMA32.Sleep(1000)
            SwedaCupomSubtotal()
            ValorECF = SwedaRetornoTexto

            iRET = 0
            iRET = ECF_AbreComprovanteNaoFiscalVinculado(TipoPagamentoECF, ValorECF, COOECF)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve = True Then SwedaAbreCupomVinculadoECF = True : Exit Function
                SwedaAbreCupomVinculadoECF = False : Exit Function
            End If

            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaAbreCupomVinculadoECF = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    Public Function SwedaCancelaCupomECF() As Boolean
        SwedaCancelaCupomECF = False
        frmClear(-1)

        Try
            ' The linked non-fiscal reversal is attempted with empty arguments and its result is
            ' ignored. Only the cancellation result decides the outcome.
            ECF_EstornoNaoFiscalVinculadoMFD("", "", "")
            iRET = 0
            iRET = ECF_CancelaCupom()
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve = True Then SwedaCancelaCupomECF = True : Exit Function
                SwedaCancelaCupomECF = False : Exit Function
            End If

            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaCancelaCupomECF = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function


    Public Function SwedaCancelaUltimoCupomECF() As Boolean

        Try
            frmClear(-1)

        Catch Ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' ItemECF is passed unchanged to the generic item cancellation. With ErroLeve set, a failure
    ''' is still reported as True.
    ''' </summary>
    Public Function SwedaCancelaItemECF(ByVal ItemECF As String) As Boolean
        SwedaCancelaItemECF = False
        frmClear(-1)

        Try
            iRET = 0

            iRET = ECF_CancelaItemGenerico(ItemECF)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve = True Then SwedaCancelaItemECF = True : Exit Function
                SwedaCancelaItemECF = False : Exit Function
            End If

            SwedaCancelaItemECF = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    Public Function SwedaCarregaAliquotasECF() As Boolean
        Dim AliquotasECFString As String
        SwedaCarregaAliquotasECF = False
        frmClear(-1)

        Try
            ' A buffer of 79 spaces is preallocated for the library to fill with the rate list.
            ' Its trimmed content is published through SwedaRetornoTexto.
            AliquotasECFString = Space(79)
            iRET = 0
            iRET = ECF_RetornoAliquotas(AliquotasECFString)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve = True Then SwedaCarregaAliquotasECF = True : Exit Function
                SwedaCarregaAliquotasECF = False : Exit Function
            End If

            SwedaRetornoTexto = Trim(AliquotasECFString)
            SwedaCarregaAliquotasECF = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends the truncation setting to the printer and follows the same ErroLeve rule for failed
    ''' calls.
    ''' </summary>
    Public Function SwedaProgramaTruncamento() As Boolean
        SwedaProgramaTruncamento = False
        frmClear(-1)

        Try
            iRET = 0
            iRET = ECF_ProgramaTruncamento()
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve = True Then SwedaProgramaTruncamento = True : Exit Function
                SwedaProgramaTruncamento = False : Exit Function
            End If

            SwedaProgramaTruncamento = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

End Module
