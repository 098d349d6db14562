Imports System.Runtime.InteropServices

Namespace ClassesMisterChefNet.ClassesWindows
''' <summary>
''' Encerra, reinicia ou faz logoff do Windows (RestartOptions): pede ao processo o privilégio de
''' desligamento (SeShutdownPrivilege) e chama ExitWindowsEx; Force acrescenta EWX_FORCE.
''' </summary>
Public Class WindowsController
    Private Const TOKEN_ADJUST_PRIVILEGES As Integer = &H20
    Private Const TOKEN_QUERY As Integer = &H8
    Private Const SE_PRIVILEGE_ENABLED As Integer = &H2
    Private Const EWX_FORCE As Integer = &H4

    Private Declare Function GetCurrentProcess Lib "kernel32" () As Integer
    Private Declare Function OpenProcessToken Lib "advapi32" (ByVal ProcessHandle As Integer, ByVal DesiredAccess As Integer, ByRef TokenHandle As Integer) As Integer
    Private Declare Ansi Function LookupPrivilegeValue Lib "advapi32" Alias "LookupPrivilegeValueA" (ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As LUID) As Integer
    Private Declare Function AdjustTokenPrivileges Lib "advapi32" (ByVal TokenHandle As Integer, ByVal DisableAllPrivileges As Integer, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByVal PreviousState As IntPtr, ByVal ReturnLength As IntPtr) As Integer
    Private Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer

    Public Shared Sub ExitWindows(ByVal How As RestartOptions, ByVal Force As Boolean)
        Dim Token As Integer
        Dim Privilegios As New TOKEN_PRIVILEGES
        If OpenProcessToken(GetCurrentProcess(), TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, Token) <> 0 Then
            Privilegios.PrivilegeCount = 1
            Privilegios.Privileges.Attributes = SE_PRIVILEGE_ENABLED
            If LookupPrivilegeValue(Nothing, "SeShutdownPrivilege", Privilegios.Privileges.pLuid) <> 0 Then
                AdjustTokenPrivileges(Token, 0, Privilegios, 0, IntPtr.Zero, IntPtr.Zero)
            End If
        End If
        ExitWindowsEx(CInt(How) Or If(Force, EWX_FORCE, 0), 0)
    End Sub
End Class
End Namespace
