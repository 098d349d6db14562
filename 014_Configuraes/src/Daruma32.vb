' Wraps Daruma native libraries, declared with Declare, to open a cash drawer on a printer reached
' by serial port or TCP, query ECF information, and change framework settings. Settings change
' either through TorneVan.DeclaracoesDaruma or by rewriting DarumaFrameWork.xml in the Windows
' system directory. The methods share module-level fields, chiefly iRET, which holds the last
' native return code and appears in error messages. No call order is enforced between the methods.
' Each configuration method returns a Boolean and reports exceptions through MsgBox.
Imports System.Runtime.InteropServices

Module DARUMA32

    'Inicio -  Definição da funções utilizadas na Daruma
    Private DarumaRetornoErro As String = ""
    Private DarumaRetornoTextoFixo As String = Space(3000)
    Private DarumaRetornoTexto As String = DarumaRetornoTextoFixo
    Private DarumaTextoGerencial As String
    Dim Nullo As String = ""
    'Inicio - Definição de variaveis utilizadas
    Public iACK As Integer
    Public iST1 As Integer
    Public iST2 As Integer
    ''' <summary>
    ''' Public and shared by every method here, so it always holds the return code of the most
    ''' recent native call made from any of them.
    ''' </summary>
    Public iRET As Integer
    Public iValue As Integer
    Public shortValue As Short
    Public sRetorno As String
    Public sBuffer As String
    Public sBuffer2 As String
    Public ErroLeve As Boolean
    'Fim - Definição de variaveis utilizadas

    Public Declare Function iImprimirTexto_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal stTexto As String, ByVal iTam As Integer) As Integer
    Public Declare Function regPortaComunicacao_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal stParametro As String) As Integer
    ''' <summary>
    ''' pInfo is marshalled by reference as an ANSI BSTR, so the native side can hand back a string
    ''' in place of the one passed in.
    ''' </summary>
    Public Declare Function rRetornarInformacao_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal pIndice As String, <MarshalAs(UnmanagedType.AnsiBStr)> ByRef pInfo As String) As Integer


    Public Sub AcionaGavetaDR700(ByVal porta As String, ByVal ip As String)
        Dim retorno As Integer = 0
        If porta = "ETH" Then
            retorno = regPortaComunicacao_DUAL_DarumaFramework(ip & ":2000")
        Else
            retorno = regPortaComunicacao_DUAL_DarumaFramework(porta)
        End If
        Dim comando As String = "<g></g>"
        retorno = iImprimirTexto_DUAL_DarumaFramework(comando, 0) 'ABRE GAVETA DE DINHEIRO
    End Sub

    'Daruma Framework
    Public Function DarumaInicializaFrameworkXML() As Boolean
        Dim bRet As Boolean
        Dim varReadDeviceData As String
        ' A 21-space string is preallocated to receive the reply written back through the ByRef
        ' parameter.
        Dim varRegistryDeviceData As String = "                     "
        bRet = True

        Dim PathSystem As String = Environment.SystemDirectory
        Dim Arquivo As String = PathSystem & "\DarumaFrameWork.xml"

        If IO.File.Exists(Arquivo) Then
        Else
            Try
                iRET = 0

                varReadDeviceData = "78"
                iRET = rRetornarInformacao_ECF_Daruma(varReadDeviceData, varRegistryDeviceData)
            Catch ex As Exception

            End Try
        End If


        Return bRet
    End Function

    ''' <summary>
    ''' The second value is written only if the first call returned 1, so True means both calls
    ''' returned 1. An exception yields False and shows the last iRET.
    ''' </summary>
    Public Function DarumaAlteraMensagemAplicativo() As Boolean
        Dim bRet As Boolean = False

        Try
            iRET = 0
            iRET = TorneVan.DeclaracoesDaruma.regAlterarValor_Daruma("AplMensagem1", "Pririro Misterchef 01.50")


            bRet = (iRET = 1)
            If iRET = 1 Then
                iRET = 0
                iRET = TorneVan.DeclaracoesDaruma.regAlterarValor_Daruma("AplMensagem2", "")


                bRet = (iRET = 1)
            Else

            End If

        Catch ex As Exception
            bRet = False
            MsgBox("Erro ao alterar registro ref. a mensagem aplicativo" & vbCrLf & ex.Message & vbCrLf & "código de retorno: " & iRET & ".", MsgBoxStyle.Exclamation)
        End Try

        Return bRet
    End Function

    'Daruma Framework XML
    Public Function DarumaAlteraRegistry() As Boolean
        Dim bRet As Boolean
        Dim Chave As String = String.Empty

        bRet = False

        Try
            ' Chave is set before each call so the Catch can report which step threw. bRet depends
            ' only on whether an exception occurred, not on the iRET values.
            Chave = "ControlePorta" : iRET = TorneVan.DeclaracoesDaruma.regAlterarValor_Daruma("ECF\ControleAutomatico", "2")
            Chave = "ThreadNoStartup" : iRET = TorneVan.DeclaracoesDaruma.regAlterarValor_Daruma("ThreadNoStartup", "0")
            bRet = True
        Catch ex As Exception
            bRet = False
            MsgBox("Erro ao alterar registro ref. a chave " & Chave & vbCrLf & ex.Message & vbCrLf & "código de retorno: " & iRET & ".", MsgBoxStyle.Exclamation)
        End Try

        Return bRet
    End Function
    'Daruma Framework XML
    Public Function DarumaGravaParametroXML(ByRef pErro As String) As Boolean
        Dim bRet As Boolean
        Try

            bRet = False

            Dim PathSystem As String = Environment.SystemDirectory
            Dim Arquivo As String = PathSystem & "\DarumaFrameWork.xml"
            Dim NovoArquivo As String = PathSystem & "\DarumaFrameWork2.xml"

            If Not (IO.File.Exists(Arquivo)) Then
                pErro = "Arquivo DarumaFrameWork.xml não encontrado no diretório de sistema (" & PathSystem & ")."
                Exit Function
            End If

            Dim infoStr As String
            ' The whole file is read into memory as UTF-8 before any rewriting begins.
            Using str As New IO.StreamReader(Arquivo, System.Text.Encoding.UTF8)
                infoStr = str.ReadToEnd()
            End Using

            Dim arq As IO.StreamWriter
            ' Passing False overwrites any DarumaFrameWork2.xml left over from an earlier run.
            arq = New IO.StreamWriter(NovoArquivo, False)
            arq.AutoFlush = True

            ' These are plain text replacements that match only the value written directly after
            ' the tag. For example, "<TipoRegistro>2" and "<TipoRegistro>1" both become
            ' "<TipoRegistro>0", but "<TipoRegistro> 2" with a space is left untouched.
            infoStr = Replace(infoStr, "<ControleAutomatico>0", "<ControleAutomatico>1")
            infoStr = Replace(infoStr, "<TipoRegistro>2", "<TipoRegistro>0")
            infoStr = Replace(infoStr, "<TipoRegistro>1", "<TipoRegistro>0")

            arq.Write(infoStr)

            ' Both files must be closed here (the reader already is), or Kill and Rename cannot touch them.
            arq.Close()

            ' The original is deleted before the rename, so if Rename fails, only
            ' DarumaFrameWork2.xml remains on disk.
            Kill(Arquivo)
            Rename(NovoArquivo, Arquivo)

            bRet = True


        Catch ex As Exception
            bRet = False
            MsgBox("Erro ao gravar parametros no XML" & vbCrLf & ex.Message & vbCrLf, MsgBoxStyle.Exclamation)
        End Try
        Return bRet
    End Function

End Module
