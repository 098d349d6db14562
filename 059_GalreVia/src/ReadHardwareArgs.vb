' Read settings: how many characters to read and an optional prompt written before reading, plus
' the inherited port settings.
Imports System.IO.Ports

Public Class ReadHardwareArgs
    Inherits HardwareConfig

    Public Property ReadLength As String
    Public Property CommandBeforeRead As String

    ''' <summary>
    ''' _parity is parsed as an integer and becomes 0 when it is not one; the _baud string converts
    ''' implicitly to Integer; Timeout is always 2000.
    ''' </summary>
    Public Sub New(ByVal _readLength As String, Optional ByVal _serialPort As String = "COM1", Optional ByVal _baud As String = "9600", Optional ByVal _parity As String = "8", Optional ByVal _stopBits As StopBits = StopBits.One)
        Dim bits As Integer = 0
        Int32.TryParse(_parity, bits)
        MyBase.SerialPort = _serialPort
        Me.ReadLength = _readLength
        MyBase.Baud = _baud
        MyBase.Parity = bits
        MyBase.StopBits = _stopBits
        MyBase.Timeout = 2000
    End Sub
End Class
