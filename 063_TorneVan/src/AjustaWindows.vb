' Switches Windows daylight-saving handling on or off. SetRegKey asks GetWinVersion for the OS
' version. On Windows 7 it reapplies the current time zone through tzutil, and on Windows XP it
' edits time-zone and W32Time settings under HKLM directly. Every other version, and any exception
' from either path, is logged and yields False. GetWinRegKey reads the current zone name through
' the WScript.Shell COM object, and pInvokes separately exposes kernel32 SetSystemTime with its
' SYSTEMTIME layout.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Public Class pInvokes
    ''' <summary>
    ''' Mirrors the Win32 SYSTEMTIME layout: eight 16-bit fields in exactly this order, so
    ''' reordering or retyping any field breaks the marshalled struct.
    ''' </summary>
    Public Structure SYSTEMTIME
        Public wYear As Short
        Public wMonth As Short
        Public wDayOfWeek As Short
        Public wDay As Short
        Public wHour As Short
        Public wMinute As Short
        Public wSecond As Short
        Public wMilliseconds As Short
    End Structure
    ''' <summary>
    ''' SetSystemTime reads the given time as UTC, not local time; SetLastError lets a caller fetch
    ''' the Win32 error with Marshal.GetLastWin32Error after a zero result.
    ''' </summary>
    <DllImport("kernel32", SetLastError:=True)> _
    Public Shared Function SetSystemTime(ByRef lpSystemTime As SYSTEMTIME) As Long
    End Function
End Class

Public Class AjustaWindows


    ''' <summary>
    ''' Returns an Object holding a Boolean: the helper's True for Win7 or WinXP, otherwise False
    ''' after logging.
    ''' </summary>
    Public Shared Function SetRegKey(ByVal flgAtiva As Boolean)
        Dim EnumWinVersion As WinVersion

        EnumWinVersion = GetWinVersion()
        Try
            Select Case EnumWinVersion
                Case WinVersion.Win7
                    Return SetWin7RegKey(flgAtiva)
                Case WinVersion.WinXP
                    Return SetWinXpRegKey(flgAtiva)
                Case Else
                    ' Vista, Windows 8 and every other version land here; the throw is caught just
                    ' below, so callers get False and a log line rather than an exception.
                    Throw New ArgumentException("Versão do Windows não compatível")
            End Select
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.GravaLog("Erro na execução do SetRegKey. Erro: " & ex.Message, True, True)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' True writes 0 to both daylight flags and sets the W32Time Type to NoSync; False writes 1 to
    ''' both and sets Type to NTP. Writing under HKLM needs administrative rights. A failure, such
    ''' as OpenSubKey returning Nothing for a missing key, reaches the caller as an exception.
    ''' </summary>
    Public Shared Function SetWinXpRegKey(ByVal flgAtiva As Boolean)
        Dim regKeyLocalMachine As RegistryKey
        Dim regKeyLocalMachineTimeZoneInformation As Object
        Dim regKeyLocalMachineW32Time As Object
        Dim key As String

        ' local machine
        regKeyLocalMachine = Registry.LocalMachine
        ' keys to be modified
        key = "SYSTEM\CurrentControlSet\Control\TimeZoneInformation"
        regKeyLocalMachineTimeZoneInformation = regKeyLocalMachine.OpenSubKey(key, True)
        Try
            ' Create subkeys if not exists
            regKeyLocalMachineTimeZoneInformation.CreateSubKey("DynamicDaylightTimeDisabled").Close()
            regKeyLocalMachineTimeZoneInformation.CreateSubKey("DisableAutoDaylightTimeSet").Close()
            regKeyLocalMachineW32Time = regKeyLocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\W32Time\Parameters", True)
            If (flgAtiva) Then
                regKeyLocalMachineTimeZoneInformation.SetValue("DynamicDaylightTimeDisabled", CType(0, Integer))
                regKeyLocalMachineTimeZoneInformation.SetValue("DisableAutoDaylightTimeSet", CType(0, Integer))
                regKeyLocalMachineW32Time.SetValue("Type", "NoSync")
            Else
                regKeyLocalMachineTimeZoneInformation.SetValue("DynamicDaylightTimeDisabled", CType(1, Integer))
                regKeyLocalMachineTimeZoneInformation.SetValue("DisableAutoDaylightTimeSet", CType(1, Integer))
                regKeyLocalMachineW32Time.SetValue("Type", "NTP")
            End If
        Finally
            If regKeyLocalMachineW32Time IsNot Nothing Then regKeyLocalMachineW32Time.Close()
            If regKeyLocalMachineTimeZoneInformation IsNot Nothing Then regKeyLocalMachineTimeZoneInformation.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Reapplies the active zone through tzutil /s. True passes the plain zone name; False appends
    ''' _dstoff, which tzutil takes as the same zone with daylight adjustment off, e.g. "E. South
    ''' America Standard Time_dstoff".
    ''' </summary>
    Public Shared Function SetWin7RegKey(ByVal flgAtiva As Boolean)
        Dim resstr As String
        Dim TZKeyName As String
        TZKeyName = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\TimeZoneInformation\TimeZoneKeyName"
        ' A failed registry read falls back to this zone name.
        resstr = GetWinRegKey(TZKeyName, "E. South America Standard Time")
        If (flgAtiva) Then
            ' Process.Start does not wait, and Using only releases the Process handle, so True is
            ' returned before tzutil finishes and its exit code is never checked.
            Using p As Process = Process.Start("C:\Windows\System32\tzutil.exe", "/s " & Chr(34) & resstr & Chr(34))
            End Using
        Else
            Using p As Process = Process.Start("C:\Windows\System32\tzutil.exe", "/s " & Chr(34) & resstr & "_dstoff" & Chr(34))
            End Using
        End If
        Return True
    End Function

    ''' <summary>
    ''' The key is a full hive path ending in the value name. On Error Resume Next turns a missing
    ''' value or COM failure into a nonzero Err.Number, which selects strDefault.
    ''' </summary>
    Private Shared Function GetWinRegKey(ByVal strRegistryKey As String, ByVal strDefault As String) As String
        Dim Shl
        Dim RV
        On Error Resume Next
        Shl = CreateObject("WScript.Shell")
        RV = Shl.RegRead(strRegistryKey): With Err
            If .Number Then
                GetWinRegKey = strDefault
            Else
                GetWinRegKey = RV
            End If
        End With
        Shl = Nothing
    End Function

    ''' <summary>
    ''' Maps Environment.OSVersion to WinVersion by platform, then major and minor numbers; e.g.
    ''' Win32NT 6.1 gives Win7. A combination with no matching branch, such as NT 6.3 or 10.0, ends
    ''' as None.
    ''' </summary>
    Public Shared Function GetWinVersion() As WinVersion
        Dim os As OperatingSystem
        os = System.Environment.OSVersion
        Select Case os.Platform
            Case PlatformID.Win32Windows
                Select Case os.Version.Minor
                    Case 0
                        Return WinVersion.Win95

                    Case 10
                        ' Within minor version 10, only build 2222 separates Win98Se from Win98.
                        If os.Version.Build = 2222 Then
                            Return WinVersion.Win98Se

                        Else
                            Return WinVersion.Win98

                        End If

                    Case 90
                        Return WinVersion.WinMe

                End Select

            Case PlatformID.Win32NT
                Select Case os.Version.Major
                    Case 3
                        Return WinVersion.WinNt351

                    Case 4
                        Return WinVersion.WinNt40

                    Case 5
                        Select Case os.Version.Minor
                            Case 0
                                Return WinVersion.Win2000

                            Case 1
                                Return WinVersion.WinXP

                            Case 2
                                Return WinVersion.WinSrv2003

                        End Select

                    Case 6
                        Select Case os.Version.Minor
                            Case 0
                                Return WinVersion.WinVista

                            Case 1
                                Return WinVersion.Win7

                            Case 2
                                Return WinVersion.Win8

                        End Select

                    Case Else
                        Return WinVersion.None

                End Select

            Case PlatformID.WinCE
                Return WinVersion.WinCe

            Case Else
                Return WinVersion.None

        End Select

        os = Nothing
        ' Reached when an inner Select finds no matching minor version, e.g. Win32Windows minor 20
        ' or NT 5.3.
        Return WinVersion.None


    End Function

    ''' <summary>
    ''' Stored as a Byte. SetRegKey acts only on Win7 and WinXP; the other members are detected but
    ''' not handled.
    ''' </summary>
    Public Enum WinVersion As Byte
        None = 0
        Win95 = 1
        Win98Se = 2
        Win98 = 3
        WinMe = 4
        WinNt351 = 5
        WinNt40 = 6
        Win2000 = 7
        WinXP = 8
        WinSrv2003 = 9
        WinVista = 10
        Win7 = 11
        Win8 = 12
        WinCe = 13
    End Enum

End Class
