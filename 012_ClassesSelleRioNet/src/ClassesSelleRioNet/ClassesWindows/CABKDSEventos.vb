Imports System.Runtime.InteropServices

Namespace ClassesMisterChefNet.ClassesWindows
''' <summary>
''' With Pack 1, two Integers make 8 bytes, matching the Win32 LUID layout.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)>
Friend Structure LUID
    Public LowPart As Integer
    Public HighPart As Integer
End Structure

''' <summary>
''' Size is 12 bytes: an 8-byte LUID plus 4-byte attributes.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)>
Friend Structure LUID_AND_ATTRIBUTES
    Public pLuid As LUID
    Public Attributes As Integer
End Structure

''' <summary>
''' The first four values equal the ExitWindowsEx EWX flags. Suspend and Hibernate are negative and
''' are not EWX flags.
''' </summary>
Public Enum RestartOptions
    ''' <summary>
    ''' The Computer Shuts down.
    ''' </summary>
    ShutDown = &H1
    ''' <summary>
    ''' The Computer restarts.
    ''' </summary>
    Reboot = &H2
    ''' <summary>
    ''' All the User of the Computer is logged off.
    ''' </summary>
    LogOff = &H0
    ''' <summary>
    ''' The Computer shuts down, and powers off
    ''' </summary>
    PowerOff = &H8
    ''' <summary>
    ''' The Computer sleeps.
    ''' </summary>
    Suspend = -1
    ''' <summary>
    ''' The Computer goes in the Hibernation state.
    ''' </summary>
    Hibernate = -2
End Enum

''' <summary>
''' Only one privilege entry fits, so PrivilegeCount must be 1.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)>
Friend Structure TOKEN_PRIVILEGES
    Public PrivilegeCount As Integer
    Public Privileges As LUID_AND_ATTRIBUTES
End Structure
End Namespace
