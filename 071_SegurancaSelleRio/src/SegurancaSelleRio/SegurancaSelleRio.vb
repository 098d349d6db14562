' Prints each disk's model, interface type and serial number, read through WMI, to the console,
' and provides helpers for disk serials and files. Main collects drives first. It then pairs the
' physical-media rows with those drives through a parallel list of device IDs, and prints last.
' Firmware wraps native calls: ANSI declarations into an external disk library read serial and
' geometry by drive number, and kernel32 calls read INI values and rewrite a file's last-write
' time. SerialHDNovo chains serial attempts and leaves marker files through GravaArquivoTexto.
Option Explicit On

#Region " Imports "
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text
#End Region

Namespace SegurancaSelleRio
Class DriveInfoApp
    <STAThread()> _
    Public Shared Sub Main()

        ' driveCollection and deviceIds grow in lockstep, so position n in both describes the same
        ' disk. The second query relies on this when it looks up an index.
        Dim driveCollection As ArrayList = New ArrayList()
        Dim deviceIds As ArrayList = New ArrayList()
        'Consulta de dispositivos na máquina
        Dim query As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")

        'retorna o nome do fabricante/modelo e interface físicas
        For Each drive As ManagementObject In query.Get()
            Dim hdd As DriveInfo = New DriveInfo()
            hdd.Model = drive("Model").ToString()
            hdd.Type = drive("InterfaceType").ToString()
            driveCollection.Add(hdd)
            ' Upper-casing here and on Tag below makes the match case-insensitive.
            deviceIds.Add(Convert.ToString(drive("DeviceID")).ToUpperInvariant())
        Next drive


        'pega o número serial
        query = New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")

        Dim index As Integer = 0

        For Each drive As ManagementObject In query.Get()
            ' Rows from Win32_PhysicalMedia are paired with Win32_DiskDrive rows by matching Tag
            ' to DeviceID, and media without a matching drive are skipped.
            index = deviceIds.IndexOf(Convert.ToString(drive("Tag")).ToUpperInvariant())
            If index < 0 Then Continue For
            Dim hdd As DriveInfo = CType(driveCollection(index), DriveInfo)
            ' Media whose serial property is null print as "None".
            If drive("SerialNumber") Is Nothing Then
                hdd.SerialNumber = "None"
            Else
                hdd.SerialNumber = drive("SerialNumber").ToString()
            End If
        Next drive


        'Gera saida
        For Each drive As DriveInfo In driveCollection
            ' Two tabs after the short labels and one after the longer label keep the colons
            ' roughly aligned.
            Console.WriteLine("Model" + vbTab + vbTab + ": " & drive.Model)
            Console.WriteLine("Type" + vbTab + vbTab + ": " & drive.Type)
            Console.WriteLine("Serial No." + vbTab + ": " & drive.SerialNumber)
            Console.WriteLine()
        Next drive

        Console.WriteLine("Press [Enter] to exit...")
        Console.ReadLine()

    End Sub
End Class

Public Class Firmware

#Region " Constructor "

    'If you want to return a DiskInfo structure then don't forget to declare
    'the structure return type for the called function
    Public Structure DiskInfo
        ''' <summary>
        ''' Field order and SizeConst widths fix the layout that GetIdeDiskInfo fills by reference.
        ''' Inside Firmware, that declaration binds to this nested type, not the namespace-level
        ''' one.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=20)> Public SerialNumber As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=40)> Public ModelNumber As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=8)> Public RevisionNo As String
        Public BufferSize As Integer
        Public Cylinders As Integer
        Public Heads As Integer
        Public Sectors As Integer
    End Structure


    ''' <summary>
    ''' These are the two 32-bit halves of a 64-bit file time, handed by reference from the
    ''' conversion calls to SetFileTime.
    ''' </summary>
    Private Structure FILETIME
        Dim dwLowDate As Integer
        Dim dwHighDate As Integer
    End Structure

    ''' <summary>
    ''' Eight 16-bit fields in the order SystemTimeToFileTime reads them; wMillisecs is never
    ''' assigned, so it stays zero.
    ''' </summary>
    Private Structure SYSTEMTIME
        Dim wYear As Short
        Dim wMonth As Short
        Dim wDayOfWeek As Short
        Dim wDay As Short
        Dim wHour As Short
        Dim wMinute As Short
        Dim wSecond As Short
        Dim wMillisecs As Short
    End Structure

    ''' <summary>
    ''' OPEN_EXISTING makes CreateFile fail rather than create a missing file. The two share flags
    ''' are ORed to 3 so that other handles may still read and write.
    ''' </summary>
    Private Const OPEN_EXISTING As Short = 3
    Private Const FILE_SHARE_WRITE As Short = 2
    Private Const FILE_SHARE_READ As Short = 1
    Private Const GENERIC_WRITE As Integer = &H40000000

#End Region

    Private Class APIWrap
        Public Declare Unicode Function ClsHandle Lib "kernel32" Alias "CloseHandle" (ByVal hObject As IntPtr) As Boolean
        Public Declare Unicode Function CreateFile Lib "kernel32" Alias "CreateFileW" (ByVal lpFileName As String, ByVal dwDesiredAccess As Int32, ByVal dwShareMode As Int32, ByVal lpSecurityAttributes As IntPtr, ByVal dwCreationDisposition As Int32, ByVal dwFlagsAndAttributes As Int32, ByVal hTemplateFile As IntPtr) As IntPtr
        Public Declare Function DevIoControl Lib "kernel32" Alias "DeviceIoControl" (ByVal hDevice As IntPtr, ByVal dwIoControlCode As Int32, ByVal lpInBuffer As IntPtr, ByVal nInBufferSize As Int32, ByVal lpOutBuffer As IntPtr, ByVal nOutBufferSize As Int32, ByRef lpBytesReturned As Int32, ByVal lpOverlapped As IntPtr) As Boolean
    End Class

#Region " Methods I "

    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    Private Declare Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As Integer, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer

    ''' <summary>
    ''' Replaces the file's content with strTexto plus a line break, deleting any existing file
    ''' first. Any exception, such as a missing folder, is swallowed and reported only as False.
    ''' </summary>
    Public Function GravaArquivoTexto(ByVal Arquivo As String, _
        ByVal strTexto As String) As Boolean

        'RETORNO DE FUNCAO
        Dim blnRetorno As Boolean
        blnRetorno = False

        Try
            'APAGA O ARQUIVO, SE EXISTIR
            Dim fiArquivo As New FileInfo(Arquivo)
            If fiArquivo.Exists Then
                fiArquivo.Delete()
            End If
            'GRAVA A LINHA
            Dim sw As StreamWriter = New StreamWriter(Arquivo)
            sw.WriteLine(strTexto)
            sw.Close()
            blnRetorno = True
        Catch exc As Exception
        End Try

        GravaArquivoTexto = blnRetorno

    End Function

    ''' <summary>
    ''' Each export of the external disk library takes a drive number and a registration string;
    ''' Ansi marshals the strings as single-byte text.
    ''' </summary>
    Public Declare Ansi Function GetBufferSize Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, ByVal sRegNumber As String) As Int16
    Public Declare Ansi Function GetCylinders Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, ByVal sRegNumber As String) As Int16
    Public Declare Ansi Function GetHardwareID Lib "HardwareID.DLL" (ByVal HDD As Boolean, ByVal NIC As Boolean, ByVal CPU As Boolean, ByVal BIOS As Boolean, ByVal RegCode As String) As String
    Public Declare Ansi Function GetHeads Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, ByVal sRegNumber As String) As Int16
    Public Declare Ansi Function GetIdeDiskInfo Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, ByRef DiskInfo As DiskInfo, ByVal sRegNumber As String) As Integer
    Public Declare Ansi Function GetModelNumber Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, ByVal sRegNumber As String) As String
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Reads one INI value into a 256-character buffer, so longer values are cut to 255 characters.
    ''' Example: a value "C:\dados" makes the API return 8, and Left keeps those 8 characters. A
    ''' count of zero means the resulting text was empty, so the default is returned. An exception
    ''' yields an empty string.
    ''' </summary>
    Public Function LeDadoArquivoIni(ByVal GrupoINI As String, _
        ByVal ChaveINI As String, _
        ByVal ValorPadraoINI As String, _
        ByVal ArquivoINI As String) As String

        Dim intRetorno As Integer

        Dim strRetorno As String = ""

        'INFORMACOES SOBRE PATH
        Try
            Dim builder As StringBuilder = New StringBuilder(256)

            intRetorno = GetPrivateProfileString(GrupoINI, ChaveINI, ValorPadraoINI, builder, builder.Capacity, ArquivoINI)

            If intRetorno > 0 Then
                Return Left(builder.ToString(), intRetorno)
            Else
                strRetorno = ValorPadraoINI
            End If
        Catch exc As Exception
            strRetorno = ""
        End Try

        Return strRetorno
    End Function

    Public Declare Ansi Function GetRevisionNo Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, _
                                                                       ByVal sRegNumber As String) As String

    Public Declare Ansi Function GetSectors Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, _
                                                                    ByVal sRegNumber As String) As Int16

    Public Declare Ansi Function GetSerialNumber Lib "GetDiskSerial.dll" (ByVal DriveNo As Int16, _
                                                                         ByVal sRegNumber As String) As String
    Private Declare Function LocalFileTimeToFileTime Lib "kernel32" (ByRef lpLocalFileTime As FILETIME, ByRef lpFileTime As FILETIME) As Integer
    ''' <summary>
    ''' Sets only the last-write time of an existing file to the local date and time in sDate. VB
    ''' date conversion parses the string under the current culture, and an unparsable value throws,
    ''' which the Catch turns into False.
    ''' </summary>
    Public Function MudaDataArquivo(ByRef sFileName As String, ByRef sDate As String) As Boolean

        Dim bRetorno As Boolean = False

        Try

            Dim lRet As Integer
            Dim ft As FILETIME
            Dim flt As FILETIME
            Dim st As SYSTEMTIME

            st.wYear = CShort(Year(sDate))         'set the year
            st.wMonth = CShort(Month(sDate))     'set the month
            st.wDay = CShort(CDate(sDate).Day)      'set the day
            ' Weekday counts Sunday as 1 while SYSTEMTIME counts it as 0, so a Sunday gives 1 - 1
            ' = 0.
            st.wDayOfWeek = CShort(Weekday(sDate) - 1)  'set the weekday
            st.wHour = CShort(Hour(sDate))       'set the hour
            st.wMinute = CShort(Minute(sDate))   'set the min
            st.wSecond = CShort(Second(sDate))   'set the sec

            ' The local SYSTEMTIME becomes a local FILETIME, and LocalFileTimeToFileTime then
            ' shifts it to UTC, the form SetFileTime stores. Without that second step the stamp
            ' would be off by the time-zone offset. Both results are overwritten, so only
            ' SetFileTime decides the return value.
            lRet = SystemTimeToFileTime(st, flt)
            lRet = LocalFileTimeToFileTime(flt, ft)
            Dim lFileHandle As Integer = CreateFile(sFileName, GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, 0, OPEN_EXISTING, 0, 0)
            ' CreateFile returns -1 as its invalid-handle value when the file is missing or cannot
            ' be opened for writing.
            If lFileHandle = -1 Then Return False
            ' Zero for the creation and last-access arguments leaves those two times unchanged.
            lRet = SetFileTime(lFileHandle, 0, 0, ft)
            CloseHandle(lFileHandle)

            bRetorno = (lRet <> 0)

        Catch exc As Exception
            bRetorno = False
        End Try

        Return bRetorno

    End Function

    Private Declare Function SetFileTime Lib "kernel32" (ByVal hFile As Integer, ByVal MullP As Integer, ByVal NullP2 As Integer, ByRef lpLastWriteTime As FILETIME) As Integer
    Private Declare Function SystemTimeToFileTime Lib "kernel32" (ByRef lpSystemTime As SYSTEMTIME, ByRef lpFileTime As FILETIME) As Integer

#End Region

#Region " Methods II "

    ''' <summary>
    ''' Returns the trimmed serial for drive number 0, retrying once, and then tries drive 1; it
    ''' stops at the first non-empty text. Marker files in a fixed folder record each stage. Because
    ''' GravaArquivoTexto swallows its own errors, a missing folder does not stop the reading.
    ''' </summary>
    Public Function SerialHDNovo() As String
        Dim strRetorno As String

        Try

            strRetorno = ""
            GravaArquivoTexto("c:\ms\sellerionet\200regcode.txt", "ok")

            Dim Drive As Int16 = 0
            GravaArquivoTexto("c:\ms\sellerionet\300inicioleitura.txt", "ok")

            'METODO 1
            Dim strPrimaryMasterRegNumber As String = "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX"
            Dim strTexto As String

            strTexto = Trim(GetSerialNumber(Drive, strPrimaryMasterRegNumber))
            ' Each attempt overwrites 500bserial.txt, so the file ends up holding the last
            ' attempt's result.
            GravaArquivoTexto("c:\ms\sellerionet\500bserial.txt", strTexto)

            If strTexto = "" Then
                strPrimaryMasterRegNumber = "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX"
                strTexto = Trim(GetSerialNumber(Drive, strPrimaryMasterRegNumber))
                GravaArquivoTexto("c:\ms\sellerionet\500bserial.txt", strTexto)
            End If

            If strTexto = "" Then
                'METODO 2
                Try
                    strPrimaryMasterRegNumber = "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX"
                    strTexto = Trim(GetSerialNumber(1, strPrimaryMasterRegNumber))
                    GravaArquivoTexto("c:\ms\sellerionet\500bserial.txt", strTexto)
                Catch exc2 As Exception
                End Try
            End If

            strRetorno = strTexto

            GravaArquivoTexto("c:\ms\sellerionet\600serial.txt", strRetorno)

        Catch exc As Exception
            GravaArquivoTexto("c:\ms\sellerionet\700erroleitura.txt", "ok")
        End Try

        Return strRetorno
    End Function

#End Region

    ''' <summary>
    ''' Exchanges each adjacent pair of characters and trims the result; for example, "BADC" becomes
    ''' "ABCD".
    ''' </summary>
    Private Function Swap(ByVal os As String) As String
        Dim s As String = ""
        Dim a, b As String
        For i As Integer = 0 To Convert.ToInt16(os.Length / 2) - 1
            a = os.Substring(2 * i, 1)
            b = os.Substring((2 * i) + 1, 1)
            s += b + a
        Next
        Swap = s.Trim
    End Function
End Class
End Namespace
