' Sets up the Daruma framework for this application. One function checks that the framework DLL
' and XML sit in the Windows system directory. Others write settings through DARUMA32 registry
' calls or edit values directly in the XML file. Each DARUMA32 call stores its code in the shared
' DARUMA32.iRET, which the error messages read back. Failures come back as False and a message
' box, not as thrown exceptions.
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Drawing.Color

Module DARUMA_FW
    Private DarumaTextoGerencial As String
    Private DarumaRetornoErro As String = ""
    ''' <summary>
    ''' A 3000-character space-filled string; DarumaRetornoTexto starts out holding this same value.
    ''' </summary>
    Private DarumaRetornoTextoFixo As String = Space(3000)
    Private DarumaRetornoTexto As String = DarumaRetornoTextoFixo
    Private Nullo As String = ""
    Public ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    Public iACK As Integer
    Public iST1 As Integer
    Public iST2 As Integer
    Public iRET As Integer
    Public iValue As Integer
    Public shortValue As Short
    Public sRetorno As String
    Public sBuffer As String
    Public sBuffer2 As String
    Public ErroLeve As Boolean

    Public Function DarumaFW_InicializaFrameworkXML() As Boolean
        'inicializa via XML e Flag
        Dim Ret As Boolean = True
        Dim Diret, arqIniFile, busca As String

        ' Space-filled string passed as the buffer argument of the query below.
        busca = "                     "

        Diret = System.Environment.SystemDirectory
        arqIniFile = Diret + "\DarumaFrameWork.xml"
        Dim arqDLL As String = Diret + "\DarumaFrameWork.dll"

        ' A missing DLL is the only case that returns False; the XML branch never changes Ret.
        If (System.IO.File.Exists(arqDLL) = False) Then
            'Chama Mensagem de erro e interrompe.
            MsgBox("Arquivo DarumaFrameWork.DLL não encontrado no diretório de sistema (" + Diret + ")." & vbCrLf & "Não é possivel continuar!!!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Configurando ECF")
            Ret = False
        Else
            'Checa se o arquivo de configuração existe:
            If (System.IO.File.Exists(arqIniFile) = False) Then
                'Não existe: consulta a DLL
                Try
                    DARUMA32.iRET = 0
                    ' Runs only when the XML file is absent; any exception is swallowed, so the
                    ' result stays True.
                    DARUMA32.iRET = rRetornarInformacao_ECF_Daruma("78", busca)
                Catch ex As Exception

                End Try
            End If
        End If

        Return Ret
    End Function
    Public Function DarumaFW_AlteraMensagemAplicativo() As Boolean

        Dim Ret As Boolean = False

        Try
            Dim iMsg As String

            DARUMA32.iRET = 0
            iMsg = "AplMensagem1"
            ' First application message line: a fixed label followed by the version text from
            ' ComCLS.
            Dim Texto As String = "Mister Chef.net " + ComCLS.TextoVersao

            DARUMA32.iRET = DARUMA32.Daruma_Registry_AlteraRegistry(iMsg, Texto)
            Ret = DARUMA32.iRET = 1

            ' Exit Function returns the never-assigned function-name value, which is False, so a
            ' failed first write skips the second.
            If DARUMA32.iRET <> 1 Then Exit Function

            DARUMA32.iRET = 0
            iMsg = "AplMensagem2"
            ' The second message line is written as an empty string.
            Texto = ""

            DARUMA32.iRET = DARUMA32.Daruma_Registry_AlteraRegistry(iMsg, Texto)
            ' The result reflects only the second call, because the first has already succeeded to
            ' reach here.
            Ret = DARUMA32.iRET = 1

        Catch x As Exception
            Ret = False
            MsgBox("Erro ao alterar registro ref. a mensagem aplicativo" & vbCrLf _
            & x.Message & vbCrLf _
            & "código de retorno: " & CStr(DARUMA32.iRET) & ".", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Nothing)
        End Try
        Return Ret
    End Function

    ''' <summary>
    ''' Writes ControlePorta "2" and ThreadNoStartup "0". Returns True whatever codes the DLL
    ''' returns; only an exception yields False.
    ''' </summary>
    Public Function DarumaFW_AlteraRegistry() As Boolean
        Dim Ret As Boolean = False
        Dim key As String
        Try
            ' key names the setting being written, so the catch message can say which step failed.
            key = "ControlePorta"

            Dim sBuffer As String
            sBuffer = "2"
            DARUMA32.iRET = DARUMA32.Daruma_Registry_ControlePorta(sBuffer)

            key = "ThreadNoStartup"
            Dim valor As String
            sBuffer = "ThreadNoStartup"
            valor = "0"
            DARUMA32.iRET = DARUMA32.Daruma_Registry_AlteraRegistry(sBuffer, valor)

            Ret = True

        Catch ex As Exception

            Ret = False
            MsgBox("Erro ao alterar registro ref. a chave " & key & vbCrLf _
            & ex.Message & vbCrLf _
            & "código de retorno: " & CStr(DARUMA32.iRET) & ".", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Nothing)

        End Try
        Return Ret
    End Function

    ''' <summary>
    ''' pErro is set only when the XML is missing. An exception shows a message box and leaves pErro
    ''' unchanged.
    ''' </summary>
    Public Function DarumaFW_GravaParametroXML(ByRef pErro As String) As Boolean
        Dim sr As System.IO.StreamReader = Nothing
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            'Altera os parâmetros do arquivo DarumaFrameWork.xml
            DarumaFW_GravaParametroXML = False
            Dim Diret, arqIniFile, arqIniFile2 As String
            Diret = System.Environment.SystemDirectory
            arqIniFile = Diret + "\DarumaFrameWork.xml"
            arqIniFile2 = Diret + "\DarumaFrameWork2.xml"

            If System.IO.File.Exists(arqIniFile) = False Then
                pErro = "Arquivo DarumaFrameWork.xml não encontrado no diretório de sistema (" + Diret + ")."
                Exit Function
            Else
                sr = New System.IO.StreamReader(arqIniFile, System.Text.Encoding.UTF8)
                Dim str As String
                str = sr.ReadToEnd()
                ' Writes to a second file rather than overwriting the one still open for reading.
                sw = New System.IO.StreamWriter(arqIniFile2, False)
                sw.AutoFlush = True
                ' Plain text replacement, so it only matches a value written directly after the
                ' tag, e.g. "<TipoRegistro>1</TipoRegistro>" becomes
                ' "<TipoRegistro>0</TipoRegistro>".
                str = Replace(str, "<ControleAutomatico>0", "<ControleAutomatico>1")
                str = Replace(str, "<TipoRegistro>2", "<TipoRegistro>0")
                str = Replace(str, "<TipoRegistro>1", "<TipoRegistro>0")
                'Salva no outro arq:
                sw.Write(str)
                ' Both streams must be closed before Kill and Rename, since an open handle would
                ' block deleting or renaming the files.
                sw.Close()
                sr.Close()
                Kill(arqIniFile)
                ' The temporary copy takes the original name, replacing the deleted file.
                Rename(arqIniFile2, arqIniFile)
                DarumaFW_GravaParametroXML = True
            End If

        Catch ex As Exception
            DarumaFW_GravaParametroXML = False
            MsgBox("Erro ao gravar parametros no XML" & vbCrLf _
                & ex.Message & vbCrLf, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Nothing)
        Finally
            If sw IsNot Nothing Then sw.Close()
            If sr IsNot Nothing Then sr.Close()
        End Try

    End Function

End Module
