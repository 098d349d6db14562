' Wraps Daruma fiscal printer (ECF) library calls for memory readings, X readings, the Z reduction
' and gross sales. Each function clears the form with frmClear, calls a library function into the
' shared iRet, and treats 1 as success. On any other value it stores DarumaRetornoECF(True) in
' DarumaRetornoErro, and the shared ErroLeve flag decides whether the caller still gets True. The
' serial memory readings also post-process C:\Retorno.txt: they generate its EAD, copy it under
' C:\Ms\MisterChefNet and rename it with a timestamp.
Imports System.IO, System.Text, System.Runtime.InteropServices
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Module DARUMA32

    Function DarumaLeituraMemoriaDataECF(ByVal Data1ECF As String, ByVal Data2ECF As String _
                                         , ByVal SerialECF As Boolean, ByVal Simples As Boolean) As Boolean

        ' The result stays False unless a later branch sets it; exceptions go to the Catch and
        ' keep whatever value was set last.
        DarumaLeituraMemoriaDataECF = False
        Call frmClear(-1)
        Try
            If Simples Then
                ' Simples writes "0" and a full reading writes "1" to ECF\LMFCompleta before the
                ' read call, so the setting must be in place first.
                Call DeclaracoesDaruma.regAlterarValor_Daruma("ECF\LMFCompleta", "0")
            Else
                Call DeclaracoesDaruma.regAlterarValor_Daruma("ECF\LMFCompleta", "1")
            End If
            If File.Exists("C:\Retorno.txt") Then File.Delete("C:\Retorno.txt")
            ' Drops the separators at positions 3 and 6, so "05/03/2024" becomes "05032024"; the
            ' input is assumed to be in dd/MM/yyyy layout.
            Data1ECF = Mid(Data1ECF, 1, 2) & Mid(Data1ECF, 4, 2) & Mid(Data1ECF, 7, 4)
            Data2ECF = Mid(Data2ECF, 1, 2) & Mid(Data2ECF, 4, 2) & Mid(Data2ECF, 7, 4)
            If SerialECF = False Then
                iRet = 0
                iRet = iMFLer_ECF_Daruma(Data1ECF, Data2ECF)
            Else
                iRet = 0
                iRet = iMFLerSerial_ECF_Daruma(Data1ECF, Data2ECF)
            End If
            ' With ErroLeve set, a failed call still returns True after the error text has been
            ' captured in DarumaRetornoErro.
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve = True Then
                    DarumaLeituraMemoriaDataECF = True
                    GoTo Continua
                Else
                    DarumaLeituraMemoriaDataECF = False
                    GoTo Continua
                End If
            End If

            ' Only the serial variant leads to file handling, so a successful non-serial read ends
            ' here with True.
            If SerialECF = False Then
                DarumaLeituraMemoriaDataECF = True
                GoTo Continua
            End If
            If Not File.Exists("C:\Retorno.txt") Then
                DarumaLeituraMemoriaDataECF = True
                GoTo Continua
            End If

            'GERA O EAD DO ARQUIVO DA LEITURA DA MF
            Dim Ret As String = ComSEG.PAFGeraEAD("C:\Retorno.txt")
            ' A non-empty message from PAFGeraEAD is only shown; it does not stop the copy and
            ' rename steps.
            If Ret <> "" Then MsgBox(Ret)

            'MOVE PARA O DRIFE LOCAL 
            DarumaLeituraMemoriaDataECF = True
            ComCLS.CopyPath("C:\Retorno.txt", "C:\Ms\MisterChefNet\")

            Dim Nome As String = "C:\Ms\MisterChefNet\EMF" & Config.ConfigSerieECF & "_" & DateTime.Now.ToString("yyyyMMdd") & "_" & DateTime.Now.ToString("HHmmss") & ".txt"
            ' The target name has the form EMF<ConfigSerieECF>_yyyyMMdd_HHmmss.txt. If File.Move
            ' fails, for example because the target exists, the Catch shows the message, but the
            ' function still returns the True set above.
            File.Move("C:\Ms\MisterChefNet\Retorno.txt", Nome)

            MsgBox("O arquivo (" & Nome & ") foi gerado !", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, Config.paf_nome)

' Every early exit jumps here, inside the Try, so the remaining file steps are skipped without
' leaving the exception handler.
Continua:

        Catch EX As Exception
            MsgBox(EX.Message)

        End Try
    End Function

    ''' <summary>
    ''' Same flow as the date reading, but the two reduction bounds are passed to the library
    ''' unchanged, with no reformatting.
    ''' </summary>
    Function DarumaLeituraMemoriaReducaoECF(ByVal Reducao1ECF As String, ByVal Reducao2ECF As String _
                                            , ByVal SerialECF As Boolean, ByVal Simples As Boolean) As Boolean

        DarumaLeituraMemoriaReducaoECF = False
        Call frmClear(-1)
        Try
            If Simples Then
                Call DeclaracoesDaruma.regAlterarValor_Daruma("ECF\LMFCompleta", "0")
            Else
                Call DeclaracoesDaruma.regAlterarValor_Daruma("ECF\LMFCompleta", "1")
            End If
            If File.Exists("C:\Retorno.txt") Then File.Delete("C:\Retorno.txt")

            If SerialECF = False Then
                iRet = 0
                iRet = iMFLer_ECF_Daruma(Reducao1ECF, Reducao2ECF)
            Else
                iRet = 0
                iRet = iMFLerSerial_ECF_Daruma(Reducao1ECF, Reducao2ECF)
            End If
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve = True Then
                    DarumaLeituraMemoriaReducaoECF = True
                    GoTo Continua
                Else
                    DarumaLeituraMemoriaReducaoECF = False
                    GoTo Continua
                End If
            End If

            If SerialECF = False Then
                DarumaLeituraMemoriaReducaoECF = True
                GoTo Continua
            End If
            If Not File.Exists("C:\Retorno.txt") Then
                DarumaLeituraMemoriaReducaoECF = True
                GoTo Continua
            End If

            'GERA O EAD DO ARQUIVO DA LEITURA DA MF
            Dim Ret As String = ComSEG.PAFGeraEAD("C:\Retorno.txt")
            If Ret <> "" Then MsgBox(Ret)
            DarumaLeituraMemoriaReducaoECF = True

            'MOVE PARA O DRIFE LOCAL 
            ComCLS.CopyPath("C:\Retorno.txt", "C:\Ms\MisterChefNet\")

            Dim Nome As String = "C:\Ms\MisterChefNet\EMF" & Config.ConfigSerieECF & "_" & DateTime.Now.ToString("yyyyMMdd") & "_" & DateTime.Now.ToString("HHmmss") & ".txt"
            File.Move("C:\Ms\MisterChefNet\Retorno.txt", Nome)

            MsgBox("O arquivo (" & Nome & ") foi gerado !", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, Config.paf_nome)
Continua:

        Catch EX As Exception
            MsgBox(EX.Message)

        End Try
    End Function

    ''' <summary>
    ''' Runs an X reading. Beyond the shared error handling, it only trims the shared
    ''' DarumaRetornoTexto on success.
    ''' </summary>
    Function DarumaLeituraXECF() As Boolean
        DarumaLeituraXECF = False
        Call frmClear(-1)

        Try
            iRet = 0
            iRet = iLeituraX_ECF_Daruma()
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve = True Then
                    DarumaLeituraXECF = True
                    GoTo Continua
                Else
                    DarumaLeituraXECF = False
                    GoTo Continua
                End If
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaLeituraXECF = True
Continua:

        Catch EX As Exception
            MsgBox(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' Only clears the form; nothing assigns the result, so it always returns the Boolean default,
    ''' False.
    ''' </summary>
    Function DarumaMapaResumoECF() As Boolean
        Try
            Call frmClear(-1)

        Catch EX As Exception

        End Try
    End Function

#Region "Reducao Z"

    ''' <summary>
    ''' Realiza a redução Z
    ''' </summary>
    ''' <returns>true ok</returns>
    Function DarumaReducaoZECF(NumeroCaixa As String, NumeroLoja As String, StringConnR As String,
                               StringConnL As String, SerieECF As String, NumeroECF As String, comTempECF As Boolean,
                               ModeloECF As String, UF As String, Optional ModoBackGround As Boolean = False) As Boolean

        ' Despite its name, Erro is the success flag that gets returned: it is set to True only
        ' when the whole sequence completes.
        Dim Erro As Boolean = False
        Call frmClear(-1)
        ' A 1164-character buffer is preallocated so the library call has room to write the
        ' requested information into it.
        Dim Buffer As String = Space(1164)

        Dim COOIni As Integer
        Dim COOFim As Integer
        Try

            ' For DARUMA 600 models in state SE, the starting COO is read before the reduction so
            ' that a COO range can be downloaded afterwards.
            If InStr(ModeloECF, "DARUMA 600") <> 0 Then
                If Config.ConfigEstado.ToUpper = "SE" Then
                    iRet = 0
                    iRet = rRetornarInformacao_ECF_Daruma("140", Buffer)
                    If iRet = 1 Then
                        Buffer = Replace(Trim(Buffer), vbNullChar, "")
                    Else
                        MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                        GoTo Final
                    End If
                    ' Takes the six characters starting at position 935 of the null-stripped
                    ' buffer; a non-numeric value fails the implicit Integer conversion and ends
                    ' in the Catch with False.
                    COOIni = Mid(Buffer, 935, 6)
                End If
            End If

            'REALIZA A REDUCAO Z
            iRet = 0
            ' Date and time are built without zero padding, so 9:07:04 is sent as "9:7:4".
            iRet = iReducaoZ_ECF_Daruma(String.Format("{0}/{1}/{2}", Now.Day, Now.Month, Now.Year), String.Format("{0}:{1}:{2}", Now.Hour, Now.Minute, Now.Second))
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                ' A light error (ErroLeve) lets the post-reduction steps run; any other error
                ' returns False immediately.
                If ErroLeve = True Then
                    Erro = True
                Else
                    Erro = False
                    GoTo Final
                End If
            End If

            If InStr(ModeloECF, "DARUMA 600") <> 0 Then
                'GRAVA O SUPRIMENTO com base na ultima redução z 
                If DarumaRetornaUltimaZ(NumeroCaixa, NumeroLoja, StringConnR,
                                StringConnL, Now, 0, True, False, SerieECF, NumeroECF, ModoBackGround) = True Then
                    ' DarumaRetornaUltimaZ leaves its results in ComCLS; both X1 and X2 take
                    ' Retorno1, and the ending COO comes from Retorno3.
                    With UltimaZ
                        .X1 = ComCLS.Retorno1
                        .X2 = ComCLS.Retorno1
                        COOFim = ComCLS.Retorno3
                    End With

                Else
                    MsgBox("Erro ao gravar os dados da redução Z", MsgBoxStyle.Critical, "ECF")
                    GoTo Final
                End If

                'se for MFADICIONAL eu gero o arquivo magnetico nesse momento 
                If comTempECF = True Then

                    'crio essa estrutura para poder deixar em um comando asyncrono 
                    Dim geraPafEcf = New ThreadGerarPafEcf With {.ReducaoZ = UltimaZ, .SerieECF = SerieECFPafEcf, .arquivo = ""}
                    ' The generated path is read from geraPafEcf.arquivo right after InvokeAsync;
                    ' a blank value is reported as insufficient data. The module-level
                    ' SerieECFPafEcf is passed, not the SerieECF parameter.
                    Dim mthread = New Util.AsyncManager()
                    mthread.MessageProgressBar = "Gerando arquivo. Aguarde ..."
                    mthread.InvokeAsync(AddressOf geraPafEcf.GerarArquivo, True)

                    If Not String.IsNullOrWhiteSpace(geraPafEcf.arquivo) Then
                        MsgBox("Arquivo PafEcf gerado com sucesso " + geraPafEcf.arquivo + "!", MsgBoxStyle.Information, Config.paf_nome)
                    Else
                        MsgBox("Não existem dados suficientes para a geração do arquivo PafEcf! ", MsgBoxStyle.Information, Config.paf_nome)
                    End If
                End If

                If Config.ConfigEstado.ToUpper = "SE" Then
                    ' Downloads the range from COOIni to COOFim; if that fails, the reduction is
                    ' reported as failed even though the printer has already completed it.
                    If ComCLF.LeituraArquivoMFDECF(ModeloECF, COOIni, COOFim, ClassesFiscais.enumTipoDownload.COO, ClassesFiscais.enumTipoGeracao.EADSERIE, False) = False Then
                        Erro = False
                        GoTo Final
                    End If
                End If
            End If

            Erro = True

Final:
        Catch ex As Exception
            ' Exceptions are logged rather than shown, and the function returns the value Erro had
            ' when the exception was thrown.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
        Return Erro
    End Function

#End Region

    Function DarumaRetornoVendaBruta() As Boolean
        Call frmClear(18)

        DarumaRetornoVendaBruta = False
        Try
            iRet = 0
            ' Texto2 is sized to match DarumaRetornoTexto so that both library reads get buffers
            ' of the same capacity.
            Dim Texto2 As String = Space(Len(DarumaRetornoTexto))
            iRet = rRetornarInformacao_ECF_Daruma("1", DarumaRetornoTexto)
            If iRet = 1 Then iRet = rRetornarInformacao_ECF_Daruma("2", Texto2)
            ' Subtracts the value from index "2" from the value from index "1" after removing null
            ' characters, so "1500" and "200" give "1300"; a non-numeric reply throws and the
            ' function returns False.
            If iRet = 1 Then DarumaRetornoTexto = (CDec(Trim(Replace(DarumaRetornoTexto, vbNullChar, ""))) - CDec(Trim(Replace(Texto2, vbNullChar, "")))).ToString()

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve = True Then
                    DarumaRetornoVendaBruta = True
                    GoTo Continua
                Else
                    DarumaRetornoVendaBruta = False
                    GoTo Continua
                End If
            End If
            ' On success, the difference is passed through ComCLS.VirgulaColoca and left in the
            ' shared DarumaRetornoTexto for the caller to read.
            DarumaRetornoTexto = ComCLS.VirgulaColoca(Trim(DarumaRetornoTexto))
            DarumaRetornoVendaBruta = True
Continua:

        Catch EX As Exception
            MsgBox(EX.Message)

        End Try

    End Function

End Module
