' Wraps the BemaFI32 fiscal-printer library for a point of sale: reading the printer model,
' writing its ini settings, moving restaurant tables and items, opening and cancelling receipts,
' reading tax rates and checking the last reduction. Most methods follow one pattern. They call
' frmClear(-1), zero iRet, make one library call and treat a return of 1 as success. Otherwise
' they store BematechRetornoECF's text in BematechRetornoErro and return the value of ErroLeve.
' Results and errors are shared through the iRet, BematechRetornoErro and BematechRetornoTexto
' fields, which callers read back through ExibeErro and ExibeRetorno after each call. An exception
' is logged through GravaLogErro, and the function then ends without a Return, so it yields the
' default False.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Management
Imports System.Runtime.InteropServices
Imports ClassesMisterChefNet
Imports MisterNetECF.Util
Imports ECF.Bematech

Partial Public Class ClassesBematech

    ''' <summary>
    ''' Holds the model text from GetModeloEcf, or a fixed label when the model could not be read.
    ''' It is stored as returned, without trimming.
    ''' </summary>
    Private _nomeOriginalEcf As String
    ''' <summary>
    ''' Blocks the calling thread for the given number of milliseconds.
    ''' BematechCancelaCupomRestauranteECF uses it to space out consecutive printer commands.
    ''' </summary>
    Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' Ansi marshalling with StdCall means each String argument reaches BemaMFD2.DLL as an 8-bit,
    ''' zero-terminated text pointer. The Short result is the library's status code.
    ''' </summary>
    <DllImport("BemaMFD2.DLL", EntryPoint:="BemaGeraRegistrosTipoE", ExactSpelling:=True, CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function BemaGeraRegistrosTipoE( _
            ByVal szMemFileName As String, _
            ByVal szReportFileName As String, _
            ByVal szDataInicial As String, _
            ByVal szDataFinal As String, _
            ByVal szRazaoSocial As String, _
            ByVal szEndereco As String, _
            ByVal szModelo As String, _
            ByVal szCmd As String, _
            ByVal szCRZ As String, _
            ByVal szCRO As String, _
            ByVal szCOO As String, _
            ByVal szGNF As String, _
            ByVal szCCF As String, _
            ByVal szCVC As String, _
            ByVal szCBP As String, _
            ByVal szGRG As String, _
            ByVal szCMV As String, _
            ByVal szCFD As String, _
            ByVal szGT As String, _
            ByVal szNECF As String, _
            ByVal szBP As String) As Short
    End Function
    ''' <summary>
    ''' Text of the last printer error, taken from BematechRetornoECF and exposed by ExibeErro. It
    ''' is only overwritten when a method hits a failure or, for the receipt-opening methods, on
    ''' every call.
    ''' </summary>
    Private BematechRetornoErro As String = ""
    ''' <summary>
    ''' A 3000-space string that serves as the initial content of BematechRetornoTexto. Since VB
    ''' strings are immutable, sharing it between the two fields is harmless.
    ''' </summary>
    Private BematechRetornoTextoFixo As String = Space(3000)
    ''' <summary>
    ''' Last text result handed to callers through ExibeRetorno. Methods that succeed without
    ''' producing text just trim it, so before any tax-rate read it trims to an empty string.
    ''' </summary>
    Private BematechRetornoTexto As String = BematechRetornoTextoFixo
    Private ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    Private ComSEG As New ClassesMisterChefNet.ClasseSegurancaInterna
    Private ComCLF As New ClassesFiscais
    Private Nullo As String = ""

    Public arzGNDE As String
    ''' <summary>
    ''' A VB array bound of 20 gives 21 slots, indices 0 through 20, and the same holds for
    ''' BASE_ICMS_Z below.
    ''' </summary>
    Public Aliquotas_Z(20) As Aliquotas_Z1
    Public BASE_ICMS_Z(20) As BASE_ICMS_Z1

    ''' <summary>
    ''' iRet keeps the status of the most recent library call made through this instance. Because it
    ''' is public and shared by all methods, it only describes the last operation.
    ''' </summary>
    Public iACK, iST1, iST2, iRet, iValue As Integer


    Public ErroLeve As Boolean

    ''' <summary>
    ''' The setter discards its value, so assigning to the property has no effect. Reading it
    ''' returns BematechRetornoErro.
    ''' </summary>
    Public Property ExibeErro As String
        Get
            Return BematechRetornoErro
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    ''' <summary>
    ''' As with ExibeErro, writes are ignored. Reads return whatever the last successful method left
    ''' in BematechRetornoTexto, for example the trimmed tax-rate list from
    ''' BematechCarregaAliquotasECF.
    ''' </summary>
    Public Property ExibeRetorno As String
        Get
            Return BematechRetornoTexto
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    ''' <summary>
    ''' Asks the printer for brand, model and type. Unlike the other operations, it does not call
    ''' frmClear first.
    ''' </summary>
    Public Sub GetModeloEcf()
        'Identifica o Modelo de ECF
        Dim Marca As String = New String(CChar(" "), 16)
        ' The buffers are pre-sized to 16, 21 and 8 characters so the library has room to write
        ' its answer into them.
        Dim Modelo As String = New String(CChar(" "), 21)
        Dim Tipo As String = New String(CChar(" "), 8)

        iRet = BemaFI32.Bematech_FI_MarcaModeloTipoImpressoraMFD(Marca, Modelo, Tipo)

        ' Only the model is kept; brand and type are read but discarded.
        If iRet = 1 Then

            _nomeOriginalEcf = Modelo

        Else

            _nomeOriginalEcf = "ECF Não identificada"
            ' The argument False is passed here, whereas the other methods pass True or
            ' MostraErro.
            BematechRetornoErro = BematechRetornoECF(False)

        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the folder creation and all three ini writes finish without an
    ''' exception.
    ''' </summary>
    Public Function BematechAlteraRegistry(ByVal Estado As String, ByVal Versao As String, ByVal Release As String) As Boolean

        Dim retBema As Boolean = False

        Try

            ' The folder is created before the ini's Path key is pointed at it, so the setting
            ' never names a missing directory.
            pathCreate("C:\Bematech\")

            ' All three keys go under the Sistema section of BemaFI32.ini in the Windows system
            ' configuration folder, and each write replaces any existing value.
            ComCLS.WriteConfig("Sistema", "Path", "C:\Bematech\", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")

            ComCLS.WriteConfig("Sistema", "CrLfVinculado", "1", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
            ComCLS.WriteConfig("Sistema", "CrLfGerencial", "1", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")

            retBema = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return retBema

    End Function

    Public Function BematechAberturaPortaECF() As Boolean

        Try

            frmClear(-1)

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Moves everything on table Mesa to table Mesa2. With ErroLeve set, a failed transfer is still
    ''' reported as True, and the text stays in BematechRetornoErro.
    ''' </summary>
    Public Function BematechTransfereMesaTotal(ByVal Mesa As String, ByVal Mesa2 As String) As Boolean

        Dim Retorno As Boolean = False

        frmClear(-1)

        Try
            ' Zeroing iRet first means a thrown call leaves 0 rather than the previous operation's
            ' status.
            iRet = 0
            iRet = BemaFI32.Bematech_FIR_TransferenciaMesa(Mesa, Mesa2)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If
            End If
            BematechRetornoTexto = Trim(BematechRetornoTexto)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Moves one item between tables, passing its code, description, rate, quantity, unit price and
    ''' adjustment as strings.
    ''' </summary>
    Public Function BematechTransfereMesaItem(ByVal Mesa As String,
                                        ByVal Mesa2 As String,
                                        ByVal CodigoItem As String,
                                        ByVal DescricaoItem As String,
                                        ByVal AliquotaItem As String,
                                        ByVal QuantidadeItem As String,
                                        ByVal ValorUnitario As String,
                                        ByVal AcrescimoDesconto As String,
                                        ByVal ValorAcrescimoDesconto As String) As Boolean

        Dim Retorno As Boolean = False
        frmClear(-1)

        Try
            iRet = 0
            ' The argument order differs from this method's parameter list: the destination table
            ' Mesa2 is passed last, after ValorAcrescimoDesconto.
            iRet = BemaFI32.Bematech_FIR_TransferenciaItem(Mesa,
                                                            CodigoItem,
                                                            DescricaoItem,
                                                            AliquotaItem,
                                                            QuantidadeItem,
                                                            ValorUnitario,
                                                            AcrescimoDesconto,
                                                            ValorAcrescimoDesconto,
                                                            Mesa2)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If
            End If
            BematechRetornoTexto = Trim(BematechRetornoTexto)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Opens a restaurant receipt for table Mesa, optionally with a customer tax id.
    ''' </summary>
    Public Function BematechAbreCupomECFRestaurante(Mesa As String, CNPJ_CPF As String, UF As String, SerieECF As String, comTempECF As Boolean) As Boolean
        Dim Retorno As Boolean = False

        frmClear(-1)

        Try

            ' A Nothing tax id is replaced by an empty string, so the library always receives a
            ' string value.
            If IsNothing(CNPJ_CPF) Then
                CNPJ_CPF = ""
            End If

            iRet = 0
            iRet = BemaFI32.Bematech_FIR_AbreCupomRestaurante(Mesa, CNPJ_CPF)

            ' BematechRetornoECF always runs, even when iRet is 1. A status it reports after a
            ' successful call still counts as a failure here, and its text is stored in
            ' BematechRetornoErro.
            BematechRetornoErro = BematechRetornoECF(True)
            ' With ErroLeve True, even a reported failure returns True and skips the trim below.
            If iRet <> 1 Or BematechRetornoErro <> "" Then

                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If
            End If
            BematechRetornoTexto = Trim(BematechRetornoTexto)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Opens a fiscal receipt, choosing the CV0909 or MFD call from the configuration. G_ECF
    ''' enables retries, and MostraErro is handed to BematechRetornoECF.
    ''' </summary>
    Public Function BematechAbreCupomECF(CNPJ_CPF As String, UF As String, SerieECF As String, GT As String, comTempECF As Boolean, Optional G_ECF As Boolean = False, Optional MostraErro As Boolean = True, Optional Nome As String = "", Optional Endereco As String = "") As Boolean

        Dim Retorno As Boolean = False

        frmClear(-1)

        Try

            If IsNothing(CNPJ_CPF) Then
                CNPJ_CPF = ""
            End If

            iRet = 0

            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() = True Then
                iRet = BemaFI32.Bematech_FI_AbreCupomCV0909(CNPJ_CPF, Nome, Endereco)
            Else
                iRet = BemaFI32.Bematech_FI_AbreCupomMFD(CNPJ_CPF, Nome, Endereco)
            End If

            ' Retries run only when G_ECF is True and the first attempt did not return 1.
            If G_ECF = True Then
                If iRet <> 1 Then

                    ' The retry count is read once from the ECF/Tentativas key of
                    ' misterchefnet.ini, with "3" as the default. With that default, a failing
                    ' printer is called up to four times in all: the first call plus three
                    ' retries.
                    For i As Integer = 1 To CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3", "C:\ms\misterchefnet\misterchefnet.ini"))

                        iRet = 0

                        If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() = True Then
                            iRet = BemaFI32.Bematech_FI_AbreCupomCV0909(CNPJ_CPF, Nome, Endereco)
                            If iRet = 1 Then
                                Exit For
                            End If
                        Else
                            ' On the non-CV0909 path, retries repeat the MFD call with CNPJ_CPF,
                            ' Nome and Endereco.
                            iRet = BemaFI32.Bematech_FI_AbreCupomMFD(CNPJ_CPF, Nome, Endereco)
                            If iRet = 1 Then
                                Exit For
                            End If
                        End If

                    Next

                End If
            End If

            BematechRetornoErro = BematechRetornoECF(MostraErro)
            ' Unlike the sibling methods, this one tests only ErroLeve False. When ErroLeve is
            ' True, it falls through to the trim and returns True.
            If iRet <> 1 Or BematechRetornoErro <> "" Then

                If ErroLeve = False Then
                    Retorno = False
                    Return Retorno
                End If
            End If
            BematechRetornoTexto = Trim(BematechRetornoTexto)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Opens a non-fiscal receipt linked to a payment, identified by payment type, amount and
    ''' receipt number COOECF.
    ''' </summary>
    Public Function BematechAbreCupomVinculadoECF(TipoPagamentoECF As String, ValorECF As String, COOECF As String, Optional QtdeParcelas As Integer = 0, Optional CNPJ_CPF As String = "", Optional Nome As String = "", Optional Endereco As String = "") As Boolean

        Dim Retorno As Boolean = False

        frmClear(-1)

        Try

            iRet = 0
            iRet = BemaFI32.Bematech_FI_AbreComprovanteNaoFiscalVinculado(TipoPagamentoECF, ValorECF, COOECF)

            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If

            End If
            BematechRetornoTexto = Trim(BematechRetornoTexto)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Uses a fixed sequence of library calls: open a restaurant receipt for Mesa, start closing,
    ''' register a cash payment and finish closing. There is a 500 ms pause before each step.
    ''' </summary>
    Public Function BematechCancelaCupomRestauranteECF(Mesa As String) As Boolean

        Dim Retorno As Boolean = False

        frmClear(-1)

        Try
            Sleep(500)
            iRet = 0
            iRet = BemaFI32.Bematech_FIR_AbreCupomRestaurante(Mesa, "")

            Sleep(500)
            iRet = 0
            ' The results of this step and the previous one are overwritten by the next call. Only
            ' the status of the final closing call is tested below.
            iRet = BemaFI32.Bematech_FI_IniciaFechamentoCupom("a", "$", "0")

            Sleep(500)
            iRet = 0
            iRet = BemaFI32.Bematech_FI_EfetuaFormaPagamento("DINHEIRO", "100000")

            Sleep(500)
            iRet = 0
            Dim Dset As DataSet
            Dim ImprimeCupomAdicionalFechamento As Integer = 0
            Dim AtivaGuilhotinaFechamentoCupom As Integer = 0

            ' The CV0909 closing reads two printer options from the first row of
            ' Configuracoes_Convenio09_Select. If the procedure returns no rows, both options stay
            ' at 0.
            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909 = True Then
                Dset = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Configuracoes_Convenio09_Select", False, True)
                If Dset.Tables(0).Rows.Count > 0 Then
                    ' Each option is converted to a Boolean and then mapped to the integer 1 or 0
                    ' that the closing call takes.
                    ImprimeCupomAdicionalFechamento = IIf(Util.Booleano.c_boolean(CStr(Dset.Tables(0).Rows(0)("ImprimeCupomAdicionalFechamento"))) = True, 1, 0)
                    AtivaGuilhotinaFechamentoCupom = IIf(Util.Booleano.c_boolean(CStr(Dset.Tables(0).Rows(0)("AtivaGuilhotinaFechamentoCupom"))) = True, 1, 0)
                End If
                ' Space(1) passes a single blank as the closing message.
                iRet = BemaFI32.Bematech_FI_TerminaFechamentoCupomCV0909(Space(1), ImprimeCupomAdicionalFechamento, AtivaGuilhotinaFechamentoCupom)
            Else
                iRet = BemaFI32.Bematech_FI_TerminaFechamentoCupom(Space(1))
            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If
            End If
            BematechRetornoTexto = Trim(BematechRetornoTexto)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Cancels a receipt. Only the CV0909 variant takes the receipt number Coo; on the other path
    ''' Coo is not used.
    ''' </summary>
    Public Function BematechCancelaCupomECF(ByVal Coo As String) As Boolean

        Dim Retorno As Boolean = False

        frmClear(-1)

        Try
            iRet = 0

            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() = True Then
                iRet = BemaFI32.Bematech_FI_CancelaCupomCV0909(Coo)
            Else
                iRet = BemaFI32.Bematech_FI_CancelaCupom()
            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If
            End If
            BematechRetornoTexto = Trim(BematechRetornoTexto)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    Public Function BematechCancelaUltimoCupomECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Cancels the item whose number is given in ItemECF. On success it returns True without
    ''' trimming BematechRetornoTexto, unlike its siblings.
    ''' </summary>
    Public Function BematechCancelaItemECF(ItemECF As String) As Boolean

        Dim Retorno As Boolean = False

        frmClear(-1)
        Try
            iRet = 0
            iRet = BemaFI32.Bematech_FI_CancelaItemGenerico(ItemECF)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Reads the printer's tax rates into a blank buffer. The trimmed text becomes
    ''' BematechRetornoTexto, so callers get the rates through ExibeRetorno.
    ''' </summary>
    Public Function BematechCarregaAliquotasECF() As Boolean

        Dim Retorno As Boolean = False

        frmClear(-1)
        Try
            iRet = 0
            Dim ret As String

            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909 = True Then
                ' The CV0909 call gets a 300-character buffer and the older call an 80-character
                ' one. The buffer size must cover the longest answer each call can write.
                ret = Space(300)
                iRet = BemaFI32.Bematech_FI_RetornoAliquotasCV0909(ret)
            Else
                ret = Space(80)
                iRet = BemaFI32.Bematech_FI_RetornoAliquotas(ret)
            End If
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If
            End If
            BematechRetornoTexto = Trim(ret)
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Sends the truncation-programming command and follows the shared success and error pattern.
    ''' </summary>
    Public Function BematechProgramaTruncamento() As Boolean

        Dim Retorno As Boolean = False

        frmClear(-1)

        Try
            iRet = 0
            iRet = BemaFI32.Bematech_FI_ProgramaTruncamento()
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    Retorno = True
                    Return Retorno
                Else
                    Retorno = False
                    Return Retorno
                End If
            End If
            BematechRetornoTexto = Trim(BematechRetornoTexto)
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Picks the last-reduction check to run based on the installed BemaFI32.dll. If the DLL is in
    ''' neither system folder, it returns False without talking to the printer.
    ''' </summary>
    Public Function BematechChecaDadosUltimaReducao(Caixa As String, Loja As String, SerieECF As String, Operador As String, Manual As Boolean) As Boolean

        Dim versaoInfo As FileVersionInfo = Nothing
        Dim caminho As String = Nothing


        ' SysWOW64 is checked before System32, so on a machine with both copies, the SysWOW64
        ' version decides.
        If File.Exists("C:\Windows\SysWOW64\BemaFI32.dll") Then
            versaoInfo = FileVersionInfo.GetVersionInfo("C:\Windows\SysWOW64\BemaFI32.dll")
            caminho = "C:\Windows\SysWOW64\BemaFI32.ini"
        ElseIf File.Exists("C:\Windows\System32\BemaFI32.dll") Then
            versaoInfo = FileVersionInfo.GetVersionInfo("C:\Windows\System32\BemaFI32.dll")
            caminho = "C:\Windows\System32\BemaFI32.ini"
        Else
            Return False
        End If


        ' Only the first character of the file version is compared. "6.x" goes to the 06 routine,
        ' while "7.x", or any other leading character such as the "1" of "10.x", goes to the 07
        ' routine with an empty final argument.
        If versaoInfo.FileVersion.Substring(0, 1) = "6" Then
            Return BematechChecaDadosUltimaReducao06(Caixa, Loja, SerieECF, Operador, Manual)
        Else
            Return BematechChecaDadosUltimaReducao07(Caixa, Loja, SerieECF, Operador, Manual, "")
        End If
    End Function

End Class
