' Write settings: the command strings to send in order, plus the inherited port settings.
Imports System.IO.Ports

Public Class WriteOnHardwareArgs
    Inherits HardwareConfig

    Public Property Commands As String()

    ''' <summary>
    ''' The _baud string converts implicitly to Integer, so non-numeric text throws; Timeout stays
    ''' at 0.
    ''' </summary>
    Public Sub New(ByVal _commands As String(), Optional ByVal _serialPort As String = "COM1", Optional ByVal _baud As String = "9600", Optional ByVal _parity As Integer = 8, Optional ByVal _stopBits As StopBits = StopBits.One)
        MyBase.SerialPort = _serialPort
        Me.Commands = _commands
        MyBase.Baud = _baud
        MyBase.Parity = _parity
        MyBase.StopBits = _stopBits
    End Sub
End Class
