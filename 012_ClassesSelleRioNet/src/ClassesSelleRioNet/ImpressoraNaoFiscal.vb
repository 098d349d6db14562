Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports System.Runtime.InteropServices

Namespace ClassesMisterChefNet
Public Class ImpressoraNaoFiscal

#Region "Declartation"

    ''' <summary>
    ''' One logger instance is shared by every helper in the class, so all caught exceptions are
    ''' written through the same object.
    ''' </summary>
    Private Shared cErro As New claErro()
#End Region

#Region "Bematech Impressora"

    '********************************************************** BEMATECH - MP-2032 TH***************************************************************
    Public Declare Function IniciaPorta Lib "MP2032.DLL" (ByVal Porta As String) As Integer
    ''' <summary>
    ''' A Declare with no Ansi or Unicode modifier marshals String arguments as ANSI text. Each call
    ''' returns the driver's integer status, which the helpers below compare with zero or one.
    ''' </summary>
    Public Declare Function BematechTX Lib "MP2032.DLL" (ByVal comando As String) As Integer
    Public Declare Function ComandoTX Lib "MP2032.DLL" (ByVal BufTrans As String, ByVal Flag As Integer) As Integer
    Public Declare Function CaracterGrafico Lib "MP2032.DLL" (ByVal BufTrans As String, ByVal TamBufTrans As Integer) As Integer
    Public Declare Function Le_Status Lib "MP2032.DLL" () As Integer
    Public Declare Function AutenticaDoc Lib "MP2032.DLL" (ByVal texto As String, ByVal tempo As Integer) As Integer
    Public Declare Function DocumentInserted Lib "MP2032.DLL" () As Integer
    Public Declare Function FechaPorta Lib "MP2032.DLL" () As Integer
    Public Declare Function Le_Status_Gaveta Lib "MP2032.DLL" () As Integer
    Public Declare Function ConfiguraTamanhoExtrato Lib "MP2032.DLL" (ByVal NumeroLinhas As Integer) As Integer
    Public Declare Function HabilitaExtratoLongo Lib "MP2032.DLL" (ByVal Flag As Integer) As Integer
    Public Declare Function HabilitaEsperaImpressao Lib "MP2032.DLL" (ByVal Flag As Integer) As Integer
    Public Declare Function EsperaImpressao Lib "MP2032.DLL" () As Integer
    Public Declare Function ConfiguraModeloImpressora Lib "MP2032.DLL" (ByVal ModeloImpressora As Integer) As Integer
    Public Declare Function AcionaGuilhotina Lib "MP2032.DLL" (ByVal Modo As Integer) As Integer
    Public Declare Function FormataTX Lib "MP2032.DLL" (ByVal BufTrans As String, ByVal TpoLtra As Integer, ByVal Italic As Integer, ByVal Sublin As Integer, ByVal Expand As Integer, ByVal Enfat As Integer) As Integer
    Public Declare Function HabilitaPresenterRetratil Lib "MP2032.DLL" (ByVal iFlag As Integer) As Integer
    Public Declare Function ProgramaPresenterRetratil Lib "MP2032.DLL" (ByVal iTempo As Integer) As Integer
    Public Declare Function VerificaPapelPresenter Lib "MP2032.DLL" () As Integer
    Public Declare Function ConfiguraCodigoBarras Lib "MP2032.DLL" (ByVal Altura As Integer, _
                                                                    ByVal Largura As Integer, _
                                                                    ByVal PosicaoCaracteres As Integer, _
                                                                    ByVal Fonte As Integer, _
                                                                    ByVal Margem As Integer) As Integer

    Public Declare Function ImprimeCodigoBarrasUPCA Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasUPCE Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasEAN13 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasEAN8 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasCODE39 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasCODE93 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasCODE128 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasITF Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasCODABAR Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasISBN Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasMSI Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasPLESSEY Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasPDF417 Lib "MP2032.DLL" (ByVal NivelCorrecaoErros As Integer, _
                                                                        ByVal Altura As Integer, _
                                                                        ByVal Largura As Integer, _
                                                                        ByVal Colunas As Integer, _
                                                                        ByVal Codigo As String) As Integer
    Public Declare Function ImprimeBitmap Lib "MP2032.DLL" (ByVal Name As String, ByVal mode As Integer) As Integer
    Public Declare Function ImprimeBmpEspecial Lib "MP2032.DLL" (ByVal Name As String, ByVal xScale As Integer, ByVal yScale As Integer, ByVal angle As Integer) As Integer
    Public Declare Function AjustaLarguraPapel Lib "MP2032.DLL" (ByVal width As Integer) As Integer
    Public Declare Function SelectDithering Lib "MP2032.DLL" (ByVal type As Integer) As Integer
    Public Declare Function ConfiguraTaxaSerial Lib "MP2032.DLL" (ByVal sTaxa As Integer) As Integer
#Region "Bematech - Metodos"

    ''' <summary>
    ''' Configura e abre a porta de comunicação com a impressora Bematech
    ''' </summary>
    ''' <param name="Porta">Porta de comunicação</param>
    ''' <param name="Checagem">Ativa ou desativa mensagem de erro do escopo da função</param>
    ''' <param name="PortaTCP">Abre ativa ou desativa porta TCP</param>
    ''' <returns>Verdadeiro ou Falso para o processo</returns>
    ''' <remarks>Alterar o valor da variavel PortaTCP caso não fechar a porta na LIB</remarks>
    Public Shared Function Abre_Porta_Bematech(ByVal Porta As String, ByVal Checagem As String, ByVal PortaTCP As Boolean) As Boolean

        Dim retorno As Boolean = False

        Try

            Dim _from, _to As DateTime
            Dim _time As Integer
            Dim x As Integer = 0
            ' Retries IniciaPorta while the open fails. With x starting at 0 and incremented
            ' before each retry, the loop makes at most 11 calls, for x = 0 through 10, before it
            ' gives up.
            While True

                _from = Now
                _time = 1

                _time = IniciaPorta(Porta)

                _to = Now

                ' DateDiff in seconds counts second boundaries crossed, so a call that straddles a
                ' boundary can report 1 even when it took well under a second.
                Dim _tempo_de_checagem As Integer = DateDiff(DateInterval.Second, _from, _to)

                ' A retry happens only when every condition holds: the driver returned zero or
                ' less, the call came back in under 5 counted seconds, PortaTCP is True, fewer
                ' than 10 retries have run and Checagem is "1". A slow failing call stops retrying
                ' at once.
                If _time <= 0 And _tempo_de_checagem < 5 And PortaTCP = True And x < 10 And Checagem = "1" Then
                    x = x + 1
                Else
                    Exit While
                End If

            End While

            ' A failed open only counts as failure when Checagem is "1". In that case the port is
            ' closed and False is returned.
            If _time <= 0 And Checagem = "1" Then
                _time = FechaPorta()
            Else
                'configura velocidade serial para evitar barulho
                If InStr(Porta.ToUpper(), "COM") > 0 Then
                    ' The serial speed is read only for port names containing "COM", compared in
                    ' upper case. An empty or blank INI value leaves the driver's rate unchanged.
                    Dim lRetorno As String = Configuracoes.Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "VelocidadeSerial", "", "C:\Ms\SelleRioNet\sellerionet.ini")
                    If Not String.IsNullOrWhiteSpace(lRetorno) Then
                        ' Non-numeric text makes Convert.ToInt32 throw. The Catch below then logs
                        ' it and returns False, even though the port was already opened.
                        ConfiguraTaxaSerial(Convert.ToInt32(lRetorno))
                    End If
                End If
                ' Also reached when the open failed but Checagem is not "1", so True does not by
                ' itself prove the port is open.
                retorno = True
            End If

        Catch ex As Exception

            cErro.GravaLogErro(ex, Nothing, ex.ToString, False)

        End Try

        Return retorno

    End Function


    ''' <summary>
    ''' Fecha a porta de comunicação com a impressora de cupom fiscal
    ''' </summary>
    ''' <param name="Checagem">Ativa ou desativa mensagem de erro do escopo da função</param>
    ''' <returns>Verdadeiro ou Falso para o processo</returns>
    ''' <remarks></remarks>
    Public Shared Function Fecha_Porta_Bematech(ByVal Checagem As String) As Boolean

        Dim retorno As Boolean = False

        Try
            Dim timeout As Integer = 1
            timeout = FechaPorta()

            ' Returns False only when FechaPorta gives zero or less and Checagem is "1". Every
            ' other combination returns True.
            If timeout <= 0 And Checagem = "1" Then
            Else
                retorno = True
            End If
        Catch ex As Exception

            cErro.GravaLogErro(ex, Nothing, ex.ToString, False)

        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Imprime uma linha de texto
    ''' </summary>
    ''' <param name="Texto">Texto a imprimir</param>
    ''' <param name="Checagem">Ativa ou desativa mensagem de erro do escopo da função</param>
    ''' <returns>Verdadeiro ou Falso para o processo</returns>
    ''' <remarks></remarks>
    Public Shared Function Imprime_Linha_Bematech(ByVal Texto As String, ByVal Checagem As String) As Boolean

        Dim retorno As Boolean = False

        Try
            Dim timeout As Integer = 1

            ' The text goes out with an escape sequence appended, letter-type argument 3, and the
            ' italic, underline, expanded and bold flags all 0.
            timeout = FormataTX(Texto + "" + Chr(27) + "W0", 3, 0, 0, 0, 0)

            ' Only a zero result counts as failure here. With Checagem "1" the port is then
            ' closed, so the caller must call Abre_Porta_Bematech again before printing more.
            If timeout = 0 And Checagem = "1" Then
                timeout = FechaPorta()
            Else
                retorno = True
            End If

        Catch ex As Exception

            cErro.GravaLogErro(ex, Nothing, ex.ToString, False)

        End Try

        Return retorno

    End Function


    ''' <summary>
    ''' Imprime um comando pre definido
    ''' </summary>
    ''' <param name="Texto">Texto do comando</param>
    ''' <param name="Checagem">Ativa ou desativa mensagem de erro do escopo da função</param>
    ''' <returns>Verdadeiro ou Falso para o processo</returns>
    ''' <remarks></remarks>
    Public Shared Function Imprime_Comando_Bematech(ByVal Texto As String, ByVal Checagem As String) As Boolean

        Dim retorno As Boolean = False

        Try
            Dim timeout As Integer = 1

            ' The string length is passed as the Flag argument. A Nothing Texto throws on .Length,
            ' which is caught and logged, and the method returns False.
            timeout = ComandoTX(Texto, Texto.Length)

            If timeout = 0 And Checagem = "1" Then
                timeout = FechaPorta()
            Else
                retorno = True
            End If
        Catch ex As Exception

            cErro.GravaLogErro(ex, Nothing, ex.ToString, False)

        End Try

        Return retorno

    End Function


    Public Shared Function Verifica_Gaveta_Aberta_Bematech(porta As String) As Boolean

        Dim resultado As Boolean = False

        Try

            Dim timeout As Integer
            Dim valor As Boolean = False
            timeout = 1

            ' Closes any open port first so that the model setup and IniciaPorta below start from
            ' a closed state.
            timeout = FechaPorta()

            'Configura o modelo da impressora de cupom fiscal
            ConfiguraModeloImpressoraCaixaBematech()

            'abre o dispositivo
            timeout = IniciaPorta(porta)

            'varre o status da gaveta
            timeout = Le_Status_Gaveta()
            ' The drawer is reported open only when Le_Status_Gaveta returns exactly 1. Any other
            ' status, including an error code, yields False.
            valor = (timeout = 1)

            ' The port is left closed after the check, so any later printing must reopen it
            ' through Abre_Porta_Bematech.
            timeout = FechaPorta()
            resultado = valor

        Catch ex As Exception

            cErro.GravaLogErro(ex, Nothing, ex.ToString, False)

        End Try

        Return resultado

    End Function

    Private Shared Sub ConfiguraModeloImpressoraCaixaBematech()

        ' The INI value must match one of the model strings exactly, case included. An empty or
        ' unknown value configures nothing, and the driver keeps whatever model it already had.
        Dim modelo As String = Config.LeDadoArquivoIni("IMPRESSORA CAIXA", "Modelo", "", "C:\ms\sellerionet\sellerionet.ini")

        If modelo = "BEMATECH" Then
            HabilitaEsperaImpressao(2)
            ConfiguraModeloImpressora(1)
        ElseIf modelo = "BEMATECH 2000 TH" Then
            HabilitaEsperaImpressao(1)
            ConfiguraModeloImpressora(0)
        ElseIf modelo = "BEMATECH 2500 TH" Then
            ConfiguraModeloImpressora(8)
        ElseIf modelo = "BEMATECH 4000 TH" Then
            ConfiguraModeloImpressora(5)
        ElseIf modelo = "BEMATECH 4200 TH" Then
            ConfiguraModeloImpressora(7)
        End If

    End Sub

#End Region

#End Region

#Region "Darume Impressora"

    'Driver Darume
    <DllImport("DarumaFrameWorkDual.dll")>
    Public Shared Function rStatusGaveta_DUAL_DarumaFramework(ByRef iStatusGaveta As Integer) As Integer
    End Function

    Public Declare Function iImprimirTexto_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal stTexto As String, ByVal iTam As Integer) As Integer

    Public Declare Function regPortaComunicacao_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal stParametro As String) As Integer

#Region "Métodos Daruma"
    ''' <summary>
    ''' "ETH" (exact match) registers the ip argument with ":2000" appended; any other porta value
    ''' is registered as given. Return codes are overwritten and never checked, and there is no Try,
    ''' so driver or DLL-load exceptions reach the caller.
    ''' </summary>
    Public Shared Sub AcionaGavetaDR700(porta As String, ip As String)
        Dim resultado As Integer = 0
        If porta = "ETH" Then
            Dim porta_rede As String = ip + ":2000"
            resultado = regPortaComunicacao_DUAL_DarumaFramework(porta_rede)
        Else
            resultado = regPortaComunicacao_DUAL_DarumaFramework(porta)
        End If
        Dim gaveta As String = "<g></g>"
        ' Sends the tag text through the print call with a size argument of 0.
        resultado = iImprimirTexto_DUAL_DarumaFramework(gaveta, 0)
    End Sub

    Public Shared Function VerificaGavetaAbertaDR700(porta As String, ip As String) As Boolean
        Dim resultado As Integer = 0
        If porta = "ETH" Then
            Dim porta_rede As String = ip + ":2000"
            resultado = regPortaComunicacao_DUAL_DarumaFramework(porta_rede)
        Else
            resultado = regPortaComunicacao_DUAL_DarumaFramework(porta)
        End If

        ' Starts at 0 so that, if the driver does not write the ByRef value, the method reports
        ' the drawer as not open.
        Dim valor As Integer = 0
        resultado = rStatusGaveta_DUAL_DarumaFramework(valor)
        ' True only when the driver writes back exactly 1. The function's own return code is
        ' ignored.
        Dim status As Boolean = (valor = 1)

        Return status
    End Function
#End Region
#End Region

End Class
End Namespace
