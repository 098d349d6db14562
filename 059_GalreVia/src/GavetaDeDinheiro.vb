' Opens a cash drawer by sending ESC "v" Chr(140) to a printer port. The printer model read from
' an ini file picks the path: "BEMATECH 2500 TH" goes through the MP2032 library, and any other
' model goes through the module-wide ControleAxIO object, with the baud rate taken from the same
' ini. controle is shared between calls, so it is closed before opening and again in Finally.
' ConvertToBin turns "<n>" tokens into single characters and copies other text unchanged.
Imports System.Runtime.InteropServices
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Mensagem

Public Module GavetaDeDinheiro

#Region "Declarações"

    Private Declare Function ComandoTX Lib "MP2032.DLL" (ByVal BufTrans As String, ByVal Flag As Integer) As Integer
    Private Declare Function IniciaPorta Lib "MP2032.DLL" (ByVal Porta As String) As Integer
    Private Declare Function ConfiguraModeloImpressora Lib "MP2032.DLL" (ByVal ModeloImpressora As Integer) As Integer
    Private Declare Function FechaPorta Lib "MP2032.DLL" () As Integer

    ''' <summary>
    ''' Shared by every call to AbrirGaveta.
    ''' </summary>
    Private controle As New ControleAxIO

#End Region

#Region "Gaveta"

    ''' <summary>
    ''' Aciona a gaveta de dinheiro.
    ''' </summary>
    ''' <returns>Retorna Verdadeiro ou Falso.</returns>
    ''' <remarks>Funcionando para Bematech DR 1200</remarks>
    Public Function AbrirGaveta(SerialPort As String) As Boolean

        Try

            ' Reads section "IMPRESSORA CAIXA", key "Modelo" from a fixed ini path, with an empty
            ' default. The value is upper-cased before it is compared.
            Dim ModeloImp As String = ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA CAIXA", _
                                                                                                                "Modelo", _
                                                                                                                "", _
                                                                                                                "C:\Ms\SelleRioNet\sellerionet.ini")


            If ModeloImp.ToUpper = "BEMATECH 2500 TH" Then

                Dim intRetorno As Integer = 0
                ' Any port left open is closed before the model is configured and SerialPort is
                ' opened. The results of opening the port and sending the command are checked.
                intRetorno = FechaPorta()
                intRetorno = ConfiguraModeloImpressora(8)
                intRetorno = IniciaPorta(SerialPort)
                ' An early Return still runs Finally.
                If intRetorno <> 1 Then Return False
                ' The command is three characters, so its Length passes 3 as Flag.
                intRetorno = ComandoTX(Chr(27) & "v" & Chr(140), (Chr(27) & "v" & Chr(140)).Length)
                ' The port is closed before the result is checked, so a failed send still releases
                ' it.
                FechaPorta()
                If intRetorno <> 1 Then Return False

            Else

                ' Closes a port left open from an earlier call. The exception from closing a port
                ' that is not open is ignored.
                Try
                    controle.IO.Close()
                Catch ex As Exception

                End Try

                'Envia para a Caixa
                Dim velocidadeSerial As String = Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "VelocidadeSerial", "", "C:\Ms\SelleRioNet\sellerionet.ini")

                ' With an empty value the port opens with no settings. With "9600" the settings
                ' are "baud=9600 parity=N data=8 stop=1".
                If String.IsNullOrWhiteSpace(velocidadeSerial) Then
                    controle.IO.Open(SerialPort, "")
                Else
                    controle.IO.Open(SerialPort, String.Format("baud={0} parity=N data=8 stop=1", velocidadeSerial))
                End If

                controle.IO.SetHandshaking(2)
                ' The command contains no "<", so ConvertToBin returns it unchanged and the length
                ' is 3.
                controle.IO.WriteData(ConvertToBin(Chr(27) & "v" & Chr(140)), ConvertToBin(Chr(27) & "v" & Chr(140)).Length)

            End If

            AbrirGaveta = True

        Catch ex As Exception
            ' Any exception from reading the ini, opening or writing gives False.
            AbrirGaveta = False

        Finally

            Try
                ' Runs on every path, including the Bematech one, where controle was not opened.
                controle.IO.Close()
            Catch ex As Exception

            End Try

        End Try

    End Function

#End Region

#Region "Declarações"

    ''' <summary>
    ''' Declares indexes 0 to 32. ConvertToBin only searches 0 to 30.
    ''' </summary>
    Private Symbols(32) As String

#End Region

#Region "Funções Públicas"

    'Converts Strng into a format the printer will interpret correctly
    Public Function ConvertToBin(Strng As String) As String

        ' BinCode starts as Nothing, so an empty Strng skips the loop and returns Nothing.
        Dim BinCode As String
        Dim i As Short
        Dim NumPos As Integer

        ' The body advances i past a token's characters, and Next then adds 1 more.
        For i = 1 To Len(Strng)

            If Mid(Strng, i, 1) = "<" Then
                ' Val reads leading digits only: "<27>" gives Mid "27>" and NumPos 27.
                NumPos = Val(Mid(Strng, i + 1, 3))

                ' A zero that did not come from a literal "0" means the token is not numeric, so
                ' it is looked up by its first three characters in Symbols.
                If NumPos = 0 And Mid(Strng, i + 1, 1) <> "0" Then
                    ' If nothing matches, the loop ends with NumPos 31, and that value is used
                    ' below.
                    For NumPos = 0 To 30
                        If Left(Symbols(NumPos), 3) = Mid(Strng, i + 1, 3) Then
                            Exit For
                        End If
                    Next
                    BinCode = BinCode & Chr(NumPos)
                    ' For "<ABC>" with a matching symbol "ABC>", i advances by 4 and Next adds 1,
                    ' which moves past all five characters.
                    If Right(Symbols(NumPos), 1) = ">" Then
                        i = i + Len(Symbols(NumPos))
                    Else
                        i = i + Len(Symbols(NumPos)) + 1
                    End If
                Else
                    ' For "<27>" at i=1, i becomes 3, then 4 because NumPos is at least 10, and
                    ' Next makes it 5, just past ">". "<140>" skips five characters the same way.
                    BinCode = BinCode & Chr(NumPos)
                    i = i + 2
                    If NumPos >= 10 Then i = i + 1
                    If NumPos >= 100 Then i = i + 1
                End If
            Else
                BinCode = BinCode & Mid(Strng, i, 1)
            End If
        Next
        ConvertToBin = BinCode
    End Function

#End Region
End Module
