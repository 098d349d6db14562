Imports System
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Management.ManagementObject
Imports System.ComponentModel

Namespace SegurancaMisterChef


    Public Class ClasseCriptografia

        Private des As New TripleDESCryptoServiceProvider
        Private Const FILE_SHARE_READ As Int16 = &H1S
        Private Const FILE_SHARE_WRITE As Int16 = &H2S
        Private Const GENERIC_WRITE As Int32 = &H40000000
        Private hashmd5 As New MD5CryptoServiceProvider
        Private Const OPEN_EXISTING As Int16 = 3

        <StructLayout(LayoutKind.Sequential)> _
        Private Structure FILETIME
            Public dwLowDate As Int32
            Public dwHighDate As Int32
        End Structure

        <StructLayout(LayoutKind.Sequential)> _
        Private Structure SYSTEMTIME
            Public wYear As Int16
            Public wMonth As Int16
            Public wDayOfWeek As Int16
            Public wDay As Int16
            Public wHour As Int16
            Public wMinute As Int16
            Public wSecond As Int16
            Public wMillisecs As Int16
        End Structure

        Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Int32) As Int32

        Private Declare Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, _
                             ByVal dwDesiredAccess As Int32, _
                             ByVal dwShareMode As Int32, _
                             ByVal lpSecurityAttributes As Int32, _
                             ByVal dwCreationDisposition As Int32, _
                             ByVal dwFlagsAndAttributes As Int32, _
                             ByVal hTemplateFile As Int32) As Int32

        Public Declare Sub SetLicenseKey Lib "HardwareID.dll" (ByVal LicenseKey As String)

        Public Declare Sub SetAppName Lib "HardwareID.dll" (ByVal AppName As String)

        Public Declare Function GetHardwareId Lib "HardwareID.dll" (ByVal HDD As Boolean, ByVal NIC As Boolean, ByVal CPU As Boolean, _
           ByVal BIOS As Boolean, ByVal lpHWID As String, ByVal nMaxCount As Int32) As Integer

        Public Declare Function IsInsideVMWare Lib "HardwareID.dll" () As Boolean

        Public Declare Function IsInsideVirtualPC Lib "HardwareID.dll" () As Boolean

        Private Declare Function GetMachineID Lib "MachineID" () As String

        Private Declare Function GetSerialNumber Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, _
                                Optional ByVal sRegNumber As String = "") As String

        Private Declare Function LocalFileTimeToFileTime Lib "kernel32" (ByRef lpLocalFileTime As FILETIME, ByRef lpFileTime As FILETIME) As Int32

        Private Declare Sub MID_R Lib "MachineID.dll" (ByVal UserID As String, ByVal LicenseKey As String)

        Private Declare Function SetFileTime Lib "kernel32" (ByVal hFile As Int32, ByVal MullP As Int32, ByVal NullP2 As Int32, ByRef lpLastWriteTime As FILETIME) As Int32

        Private Declare Sub SetHardware Lib "MachineID" (ByVal HDD As Int32, ByVal CPU As Int32, ByVal BIOS As Int32)

        Private Declare Function SystemTimeToFileTime Lib "kernel32" (ByRef lpSystemTime As SYSTEMTIME, ByRef lpFileTime As FILETIME) As Int32

        Public Function CapturaGetMachineID() As String
            Dim MyFunctions As String = ""
            Dim ClasseFirmware As New Firmware


            Try
                ClasseFirmware.GravaArquivoTexto("c:\ms\misterchefnet\20MachineError.txt", MyFunctions)

                '1. Registro UserID and LicenseKey
                Dim UserID As String = "Joao Silva"
                Dim LicenseKey As String = "YOUR_MACHINEID_LICENSE_KEY"
                MID_R(UserID, LicenseKey)
                ClasseFirmware.GravaArquivoTexto("c:\ms\misterchefnet\21MachineError.txt", MyFunctions)

                ' 2. Set HardDrive(1), CPU(1) and BIOS(1) 
                SetHardware(1, 1, 1)

                '	// Note: values other than 1 deactivates those funtions

                ClasseFirmware.GravaArquivoTexto("c:\ms\misterchefnet\22MachineError.txt", MyFunctions)

                '3. Prints MachineID, NIC, CPU and HD SerialNumbers
                MyFunctions = GetMachineID()


                ClasseFirmware.GravaArquivoTexto("c:\ms\misterchefnet\23MachineError.txt", MyFunctions)

                If (UCase(MyFunctions) = UCase("Not detected!")) Then MyFunctions = ""

            Catch exc As Exception
                ClasseFirmware.GravaArquivoTexto("c:\ms\misterchefnet\13MachineError.txt", "erro: " & exc.Message & " - " & MyFunctions)
            End Try

            CapturaGetMachineID = MyFunctions
        End Function


        Public Function CapturaHardwareID() As String
            Dim myHWID As String = ""
            Dim ClasseFirmware As New Firmware

            Try
                Dim LicenseKey As String = "YOUR_HARDWAREID_LICENSE_KEY"
                SetLicenseKey(LicenseKey)

                SetAppName("")
                Dim lpHWID As String
                Dim res As Int64

                lpHWID = Space(255)
                res = GetHardwareId(True, False, False, False, lpHWID, 255)
                myHWID = lpHWID

            Catch exc As Exception
                ClasseFirmware.GravaArquivoTexto("c:\ms\misterchefnet\01HardwareID.txt", myHWID)
            Finally
                ClasseFirmware.GravaArquivoTexto("c:\ms\misterchefnet\02HardwareID.txt", myHWID)
            End Try

            CapturaHardwareID = myHWID
        End Function

        Private Function Cifra(ByVal texto As String, ByVal Chave As String) As String
            Dim strTextoCifrado As String

            Try
                des.Key = hashmd5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(Chave))
                des.Mode = CipherMode.ECB
                Dim encrypt As ICryptoTransform = des.CreateEncryptor()
                Dim MyASCIIEncoding As Object = New ASCIIEncoding()
                Dim buff() As Byte = ASCIIEncoding.ASCII.GetBytes(texto)
                strTextoCifrado = Convert.ToBase64String(encrypt.TransformFinalBlock(buff, 0, buff.Length))
            Catch ex As Exception
                MsgBox("Erro ao gerar criptografia", vbExclamation + vbOKOnly, "Segurança")
                strTextoCifrado = ""
            End Try
            Return strTextoCifrado
        End Function

        Public Function Criptografa(ByVal texto As String, ByVal Operacao As Boolean, ByVal Chave As String) As String
            'OPERACAO TRUE QUERO CriptoGrafar. Caso contrário, quero decifrar

            If Operacao Then
                Return Cifra(texto, Chave)
            Else
                Return DeCifra(texto, Chave)
            End If
        End Function

        Private Function DeCifra(ByVal texto As String, ByVal Chave As String) As String
            'Decodifica a base64 string em um bytearray

            Dim strTextoDecifrado As String

            Try
                If String.IsNullOrWhiteSpace(texto) Then
                    Return String.Empty
                End If

                des.Key = hashmd5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(Chave))
                des.Mode = CipherMode.ECB
                Dim decrypt As ICryptoTransform = des.CreateDecryptor()
                Dim buff() As Byte = Convert.FromBase64String(texto)
                strTextoDecifrado = ASCIIEncoding.ASCII.GetString(decrypt.TransformFinalBlock(buff, 0, buff.Length))

            Catch ex As Exception
                MsgBox("Erro ao decifrar criptografia", vbExclamation + vbOKOnly, "Segurança")
                strTextoDecifrado = ""
            End Try
            Return strTextoDecifrado
        End Function

        Public Function Formata_Texto_Espacos(ByVal Texto As String, ByVal Tamanho As Int16) As String
            Dim AcrescimoEspacos As Int16
            Dim Saida As String
            If Len(Texto) > Tamanho Then
                MsgBox("Tamanho aceito: " & Tamanho & Chr(13) & "Tamanho do texto:" & Len(Texto), vbExclamation + vbOKOnly, "Formata Texto")
                Formata_Texto_Espacos = ""
            ElseIf Len(Texto) = Tamanho Then
                Formata_Texto_Espacos = Texto
            Else
                AcrescimoEspacos = 0
                If Len(Texto) < Tamanho Then
                    AcrescimoEspacos = Tamanho - Len(Texto)
                    Saida = Texto & Space(AcrescimoEspacos)
                End If
                Formata_Texto_Espacos = Saida
            End If
        End Function

        Public Function GetCPUId() As String
            Dim config As ManagementObject
            Dim configs As ManagementObjectCollection
            Dim mc As New ManagementClass("Win32_Processor")
            Dim CPU As String

            CPU = String.Empty
            configs = mc.GetInstances

            For Each config In configs
                If CPU = String.Empty Then
                    CPU = config.Properties.Item("ProcessorId").Value.ToString
                End If
            Next config

            GetCPUId = CPU

        End Function

        Public Function GetHDSerial2() As String
            Dim HDSerial2 As String

            ' Get the logical disk C:
            Dim LogicalDrive As ManagementObject = New ManagementObject("Win32_LogicalDisk.DeviceID=""C:""")

            ' To access any property I want off the logical disk.
            Dim myvar As PropertyData = LogicalDrive.Properties.Item("VolumeSerialNumber")

            ' retrieve the properties value of the serial number property
            HDSerial2 = myvar.Value.ToString

            Return HDSerial2
        End Function

        Public Function MACComputador() As String
            Try
                Dim MAC As String = ""
                Dim mc As New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")
                Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
                For Each mo As System.Management.ManagementBaseObject In moc
                    If mo("IPenabled") = True And Not mo("Description").ToString.Contains("VirtualBox") And Not mo("Description").ToString.Contains("VMware") Then
                        MAC = mo("MacAddress")
                    End If
                Next mo
                MACComputador = MAC.Trim
            Catch ex As Exception
                MACComputador = ""
            End Try
        End Function

        Public Function RetornaSerialHD() As String
            Dim Retorno As String = ""
            Dim Chave1 As String
            Dim Obj As New Firmware
            Chave1 = Obj.LeDadoArquivoIni("Seguranca", "Chave1", "0", "C:\Ms\MisterChefNet\misterchefnet.ini")

            If Chave1 <> "1" And Chave1 <> "2" Then

                Retorno = ""

                Retorno = Obj.SerialHDNovo()

                If Retorno <> "" Or Retorno <> "" Then
                    Return Retorno
                End If
            End If

            If Chave1 = "1" Then
                Retorno = CapturaHardwareID()
                Retorno = Retorno.Replace(Chr(0), String.Empty)
                Retorno = Retorno.Trim
            End If

            If Chave1 = "2" Then
                Retorno = MACComputador()
            End If

            If Retorno = "" Then
                Retorno = GetCPUId()
                Obj.GravaArquivoTexto("c:\ms\misterchefnet\9CPU.txt", Retorno)
            End If

            RetornaSerialHD = Retorno
        End Function

        Public Function SeparaTexto(ByVal Texto As String, ByVal Inicio As Int16, ByVal Comprimento As Int16) As String
            Dim Retorno As String = ""
            Try
                Retorno = Trim(Mid(Texto, Inicio, Comprimento))
            Catch ex As Exception
            End Try
            SeparaTexto = Retorno
        End Function

        Public Function SetFileDate(ByRef sFileName As String, _
                                    ByRef sDate As String) As Boolean

            SetFileDate = False

            Dim lFile As Int32
            Dim lLocalFileTime As FILETIME
            Dim lFileTime As FILETIME

            Dim tSystemTime As SYSTEMTIME
            Dim ret As Int32

            Try

                With tSystemTime
                    .wYear = DatePart(DateInterval.Year, CDate(sDate))
                    .wMonth = DatePart(DateInterval.Month, CDate(sDate))
                    .wDay = CDate(sDate).Day
                    .wDayOfWeek = Weekday(CDate(sDate)) - 1
                    .wHour = DatePart(DateInterval.Hour, CDate(sDate))
                    .wMinute = DatePart(DateInterval.Minute, CDate(sDate))
                    .wSecond = DatePart(DateInterval.Second, CDate(sDate))

                End With

                'Localtime
                ret = SystemTimeToFileTime(tSystemTime, lFileTime)
                ret = LocalFileTimeToFileTime(lFileTime, lLocalFileTime)

                '=======================
                ' Abre lFile 
                lFile = CreateFile(sFileName, _
                               GENERIC_WRITE, _
                               FILE_SHARE_READ Or FILE_SHARE_WRITE, 0, _
                               OPEN_EXISTING, 0, 0)
                If lFile = -1 Then Exit Function

                ' Seta a data
                ret = SetFileTime(lFile, 0, 0, lLocalFileTime)

                ' Fecha o lFile
                CloseHandle(lFile)

                SetFileDate = (ret <> 0)

            Catch ex As Exception
                SetFileDate = False
            End Try

        End Function
    End Class

End Namespace

Namespace SegurancaSelleRio

    Class DriveInfo
        Property Model As [String]
        Property SerialNumber As [String]
        Property Type As [String]
    End Class

End Namespace
