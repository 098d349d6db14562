' Shows two lines of text on a customer-facing display, choosing the bytes or native library by a
' model name. The short overload reads the model and port from Config and hands them to the full
' overload. Most models write a prefix plus text through HardwareCommunicator.WriteOnHardware.
' "GERTEC USB" and both Bematech models call DLL functions in a fixed order: open, cursor off,
' clear, send, close. The result is True unless an exception is thrown, and a model that matches
' no case writes nothing but still returns True.
Imports System.Runtime.InteropServices
Imports ClassesSelleRioNet.Configuracoes

Public Module CustomerDisplay

    ''' <summary>
    ''' COM_Torre is passed by reference, so Torre.dll can write a value back into it.
    ''' </summary>
    Private Declare Sub Open_Torre Lib "Torre.dll" (ByVal COM_Inicio As Byte, ByVal COM_Fim As Byte, ByRef COM_Torre As Byte)
    Private Declare Sub Close_Torre Lib "Torre.dll" ()
    Private Declare Sub Limpa_Torre Lib "Torre.dll" ()
    Private Declare Sub CursorOff_Torre Lib "Torre.dll" ()
    Private Declare Sub EnviaStr_Torre Lib "Torre.dll" (ByVal Texto As String)

    ''' <summary>
    ''' The Integer results of these Bematech calls are ignored by the code below.
    ''' </summary>
    Private Declare Function Bematech_CD_AbrePortaSerial Lib "BemaCD32.dll" (ByVal Porta As String) As Integer
    Private Declare Function Bematech_CD_FechaPortaSerial Lib "BemaCD32.dll" () As Integer
    Private Declare Function Bematech_CD_LimpaDisplay Lib "BemaCD32.dll" () As Integer
    Private Declare Function Bematech_CD_EnviaTexto Lib "BemaCD32.dll" (ByVal Texto As String, ByVal Linha As Integer, ByVal Coluna As Integer) As Integer
    Private Declare Function Bematech_CD_ApagaCursor Lib "BemaCD32.dll" () As Integer

    ''' <summary>
    ''' Envia mensagem para o display do cliente do PDV.
    ''' </summary>
    ''' <param name="Linha1">String com mensagem que será exibida na Linha 1</param>
    ''' <param name="Linha2">String com mensagem que será exibida na Linha 2</param>
    Public Function EnviaDisplayCliente(Linha1 As String, Linha2 As String) As Boolean

        ' Delegates with the configured display model and serial port.
        Return EnviaDisplayCliente(Config.Config_Perifericos_Display_Torre, Config.Config_Perifericos_Display_Torre_Serial, Linha1, Linha2)

    End Function

    Public Function EnviaDisplayCliente(Modelo As String, Porta As String, Linha1 As String, Linha2 As String) As Boolean

        ' Starts as False and becomes True only after the Select finishes without an exception.
        EnviaDisplayCliente = False
        Dim Linha1_AUX, Linha2_AUX As String

        Try

            ' UCase makes the match case-insensitive, so "Gertec usb" selects the "GERTEC USB"
            ' case.
            Select Case UCase(Modelo)
                Case "LOGIC CONTROLS"
                    ' Sends two strings in order, a control prefix and then ChrW(17) followed by
                    ' both lines joined with no separator.
                    HardwareCommunicator.WriteOnHardware(New String() _
                                                        {ChrW(31) + ChrW(20), _
                                                        ChrW(17) + Linha1 + Linha2}, _
                                                        Porta)
                ' Both writes use the same ESC "P" prefix, first followed by 40 spaces and then by
                ' the text.
                Case "GRADUAL", "WILBOR"
                    HardwareCommunicator.WriteOnHardware(New String() _
                                                        {ChrW(27) + "P" + ChrW(1) + ChrW(1) + Space(40), _
                                                        ChrW(27) + "P" + ChrW(1) + ChrW(1) + Linha1 + Linha2}, _
                                                        Porta)
                Case "GERTEC USB"
                    ' These Integer values are converted to the Byte parameters of Open_Torre, and
                    ' 1 and 10 fit. Porta is not used in this case.
                    Dim COM_Inicio As Integer = 1
                    Dim COM_Fim As Integer = 10
                    Dim COM_Torre As Byte = 0
                    CustomerDisplay.Open_Torre(COM_Inicio, COM_Fim, COM_Torre)
                    CustomerDisplay.CursorOff_Torre()
                    CustomerDisplay.Limpa_Torre()
                    CustomerDisplay.EnviaStr_Torre(Linha1 + Linha2)
                    CustomerDisplay.Close_Torre()
                Case "GERTEC"
                    Util.Formulario.evento()
                    ' Unlike the other cases, each line is sent in its own string, with parameter
                    ' bytes 1 and 2.
                    HardwareCommunicator.WriteOnHardware(New String() _
                                                        {ChrW(12) + ChrW(9) + ChrW(1) + ChrW(1) + Linha1, _
                                                        ChrW(9) + ChrW(1) + ChrW(2) + Linha2}, _
                                                        Porta)
                Case "ELO"
                    ' Sends one concatenated string instead of an array.
                    HardwareCommunicator.WriteOnHardware(ChrW(31) + ChrW(17) + Linha1 + Linha2, Porta)
                Case "BEMATECH VC-10"
                    Bematech_CD_AbrePortaSerial(Porta)

                    Bematech_CD_ApagaCursor()

                    Bematech_CD_LimpaDisplay()
                    Bematech_CD_EnviaTexto(Linha1 + Linha2, 1, 1)
                    Bematech_CD_FechaPortaSerial()
                Case "BEMATECH POSTOUCH"
                    ' Left keeps at most 20 characters of each line, so a 25-character Linha1
                    ' loses its last 5 and the combined text is at most 40.
                    Linha1_AUX = Left(Linha1, 20)
                    Linha2_AUX = Left(Linha2, 20)
                    Linha1 = Linha1_AUX
                    Linha2 = Linha2_AUX
                    Bematech_CD_AbrePortaSerial(Porta)
                    Bematech_CD_ApagaCursor()
                    Bematech_CD_LimpaDisplay()
                    Bematech_CD_EnviaTexto(Linha1 + Linha2, 1, 1)
                    Bematech_CD_FechaPortaSerial()
            End Select

            EnviaDisplayCliente = True

        Catch ex As Exception
        End Try

    End Function
End Module
