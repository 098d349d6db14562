' Serial-port settings shared by the read and write argument classes.
Imports System.IO.Ports

Public Class HardwareConfig

    Public Property SerialPort As String
    Public Property Baud As Integer
    Public Property Parity As Integer
    Public Property StopBits As System.IO.Ports.StopBits
    Public Property Timeout As Integer

End Class
