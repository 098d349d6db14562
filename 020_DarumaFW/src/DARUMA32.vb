Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Math

''' <summary>
''' Declarations for the Daruma DLLs and the setup steps that use them. Results from the DLLs go
''' into the shared module fields such as iRET.
''' </summary>
Module DARUMA32
#Region "Parâmetros do Registry"
    Public Declare Function Daruma_Registry_Porta Lib "Daruma32.dll" (ByVal ByValPortadeComunicacao As String) As Integer
    Public Declare Function Daruma_Registry_ControlePorta Lib "Daruma32.dll" (ByVal ByValFlagControlePorta As String) As Integer
    Public Declare Function Daruma_Registry_AlteraRegistry Lib "Daruma32.dll" (ByVal ByValcValue As String, ByVal ByValcValor As String) As Integer
    Public Declare Function Daruma_Registry_AlterarRegistry Lib "Daruma32.dll" (ByVal ByValcProduto As String, ByVal ByValcValue As String, ByVal ByValcValor As String) As Integer
    Public Declare Function Daruma_Registry_AplMensagem1 Lib "Daruma32.dll" (ByVal Str_AplMensagem_1 As String) As Integer
    Public Declare Function Daruma_Registry_AplMensagem2 Lib "Daruma32.dll" (ByVal Str_AplMensagem_2 As String) As Integer
#End Region

    ''' <summary>
    ''' pInfo is passed ByVal, so the DLL fills the caller's space-filled buffer (Mono cannot
    ''' marshal an ANSI BSTR).
    ''' </summary>
    Public Declare Function rRetornarInformacao_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal pIndice As String, _
                                                                                      ByVal pInfo As String) As Integer
    Public Declare Function regAlteraValor_Daruma Lib "DarumaFrameWork.dll" (ByVal pszPathChave As String, _
                                                                             ByVal pszValor As String) As Integer

    Public iACK As Integer
    Public iST1 As Integer
    Public iST2 As Integer
    Public iRET As Integer

    Public iValue As Integer 'Usada para testes e retornos numericos em geral.
    Public shortValue As Short 'Usada para retornos numercos limitados a dois bytes.

    Public sRetorno As String 'Usada para armazenamento  de strings de retorno.
    Public sBuffer As String 'Usada para entrada de strings para as funções.
    Public sBuffer2 As String 'Segunda usada para entrada de strings para as funções.

    Public ErroLeve As Boolean 'Variável usada para indicar se o erro é ou não é sério. Afeta a apresentação da mensagem de retorno da Impressora.

    Private DarumaRetornoErro As String = ""
    Private DarumaRetornoTextoFixo As String = Space(3000)
    Private DarumaRetornoTexto As String = DarumaRetornoTextoFixo

    Dim Nullo As String = ""

    Private DarumaTextoGerencial As String

    ''' <summary>
    ''' Always returns True, and any exception from the DLL call is discarded. Whether the file
    ''' exists is checked later, in DarumaGravaParametroXML.
    ''' </summary>
    Public Function DarumaInicializaFrameworkXML() As Boolean  'Usada para criar o XML do Daruma FW quando ainda não existe
        Dim mRet As Boolean
        Dim mGeralroot As String
        Dim mGeralpath As String
        Dim sRetorno As String

        sRetorno = "                     "

        mRet = True

        mGeralroot = System.Environment.SystemDirectory()

        mGeralpath = mGeralroot & "\" & "DarumaFrameWork.xml"

        If File.Exists(mGeralpath) = False Then
            Try
                iRET = 0
                iRET = rRetornarInformacao_ECF_Daruma("78", sRetorno)
            Catch ex As Exception

            End Try
        End If

        Return mRet

    End Function

    ''' <summary>
    ''' Writes the application message the ECF prints: the program and its version on the first
    ''' line, the second left empty. True only when both writes return 1.
    ''' </summary>
    Public Function DarumaAlteraMensagemAplicativo() As Boolean

        Dim mRet As Boolean

        mRet = False

        Try

            iRET = DARUMA32.Daruma_Registry_AplMensagem1("Mister Chef.net " & gVersaoSistema)

            If iRET = 1 Then
                iRET = DARUMA32.Daruma_Registry_AplMensagem2("")
            End If

            mRet = (iRET = 1)

        Catch ex As Exception

            mRet = False

            MsgBox("Erro ao alterar registro ref. a mensagem aplicativo" & vbCrLf & ex.Message & vbCrLf & "código de retorno: " & iRET & ".", MsgBoxStyle.Exclamation, Nothing)

        End Try

        Return mRet

    End Function


    ''' <summary>
    ''' Returns False only when a DLL call throws. Integer result codes are kept in iRET and not
    ''' tested. mCtrl is set before each call so that the message names the key being changed.
    ''' </summary>
    Public Function DarumaAlteraRegistry() As Boolean

        Dim mRet As Boolean
        Dim mCtrl As String

        mRet = False

        Try

            mCtrl = "ControlePorta"

            iRET = DARUMA32.Daruma_Registry_ControlePorta("2")

            mCtrl = "ThreadNoStartup"

            iRET = DARUMA32.Daruma_Registry_AlteraRegistry("ThreadNoStartup", "0")

            mRet = True

        Catch ex As Exception

            mRet = False

            MsgBox("Erro ao alterar registro ref. a chave " & mCtrl & vbCrLf & ex.Message & vbCrLf & "código de retorno: " & iRET & ".", MsgBoxStyle.Exclamation, Nothing)

        End Try


        Return mRet

    End Function

    ''' <summary>
    ''' Rewrites the XML in the system directory. ControleAutomatico 0 becomes 1, and TipoRegistro 1
    ''' or 2 becomes 0. For example, &lt;TipoRegistro&gt;2&lt;/TipoRegistro&gt; becomes
    ''' &lt;TipoRegistro&gt;0&lt;/TipoRegistro&gt;. If the file is missing, it returns False with
    ''' pErro set.
    ''' </summary>
    Public Function DarumaGravaParametroXML(ByRef pErro As String) As Boolean

        Dim mRet As Boolean
        Dim mGeralroot As String
        Dim mGeralpath As String
        Dim mGeralpath2 As String

        Dim MyFile As StreamReader = Nothing
        Dim outFile As StreamWriter = Nothing
        Dim myText As String

        Try
            mRet = False

            mGeralroot = System.Environment.SystemDirectory()

            mGeralpath = mGeralroot & "\" & "DarumaFrameWork.xml"
            mGeralpath2 = mGeralroot & "\" & "DarumaFrameWork2.xml"

            If File.Exists(mGeralpath) = False Then
                pErro = "Arquivo DarumaFrameWork.xml não encontrado no diretório de sistema (" & mGeralroot & ")."
                Exit Function
            End If

            MyFile = New StreamReader(mGeralpath, System.Text.Encoding.UTF8)

            myText = MyFile.ReadToEnd()

            outFile = New StreamWriter(mGeralpath2, False)
            outFile.AutoFlush = True

            ' Replace compares in binary by default, so it only matches this exact case with the
            ' digit right after the tag.
            myText = Replace(myText, "<ControleAutomatico>0", "<ControleAutomatico>1")

            myText = Replace(myText, "<TipoRegistro>2", "<TipoRegistro>0")
            myText = Replace(myText, "<TipoRegistro>1", "<TipoRegistro>0")

            outFile.Write(myText)

            ' Both files must be closed before Kill and Rename, or the open handles block them.
            outFile.Close()
            MyFile.Close()

            ' Between Kill and Rename only DarumaFrameWork2.xml exists. If Rename fails, the
            ' original name is left without a file.
            Kill(mGeralpath)
            Rename(mGeralpath2, mGeralpath)


            mRet = True

        Catch ex As Exception

            mRet = False

            MsgBox("Erro ao gravar parametros no XML" & vbCrLf & ex.Message & vbCrLf, MsgBoxStyle.Exclamation, Nothing)

        Finally

            If outFile IsNot Nothing Then outFile.Close()
            If MyFile IsNot Nothing Then MyFile.Close()

        End Try

        Return mRet

    End Function

End Module
