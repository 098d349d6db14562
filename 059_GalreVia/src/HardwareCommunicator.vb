' Shared serial-port helper used to write commands and read replies from devices. Every path
' except ReadBina gets its port from GetOpenedHardwareConnection, which keeps one SerialPort in
' _serialPort and replaces it only when the port name changes, so successive calls share that
' instance. Writes send each command in order and close the port. ReadHardware writes an optional
' prompt, waits, and reads a fixed number of characters. ReadHardwareImpressora instead polls the
' shared strRetorno, which the DataReceived handler fills.
Imports System.IO.Ports

Public Class HardwareCommunicator

    ''' <summary>
    ''' Cached port, reused while the requested port name matches its PortName.
    ''' </summary>
    Private Shared _serialPort As SerialPort

    ''' <summary>
    ''' Declared WithEvents so the DataReceived handler fires; it is pointed at the cached port by
    ''' ReadHardwareImpressora.
    ''' </summary>
    Private Shared WithEvents hardwareConnection As SerialPort
    ''' <summary>
    ''' Collects what DataReceived receives; it is cleared at the start of each
    ''' ReadHardwareImpressora call.
    ''' </summary>
    Private Shared strRetorno As String

    ''' <summary>
    ''' Fixes 9600 baud, parity value 8 and one stop bit; an empty or missing port falls back to
    ''' COM1.
    ''' </summary>
    Private Shared Function GetWriteOnHardwareArgs(ByVal command As String(), Optional ByVal port As String = "") As WriteOnHardwareArgs

        Dim parameters As WriteOnHardwareArgs
        If String.IsNullOrEmpty(port) Then
            parameters = New WriteOnHardwareArgs(command, "COM1", "9600", 8, StopBits.One)
        Else
            parameters = New WriteOnHardwareArgs(command, port, "9600", 8, StopBits.One)
        End If

        Return parameters
    End Function

    Public Shared Function WriteOnHardware(ByVal command As String, Optional ByVal port As String = "") As Boolean

        Dim commands As String() = New String(0) {}
        commands(0) = command

        Return WriteOnHardware(commands, port)
    End Function

    Public Shared Function WriteOnHardwareTwice(ByVal command As String, Optional ByVal port As String = "") As Boolean

        Dim commands As String() = New String(1) {}
        commands(0) = command
        commands(1) = command

        Return WriteOnHardware(commands, port)
    End Function

    Public Shared Function WriteOnHardware(ByVal command As String(), Optional ByVal port As String = "") As Boolean

        Dim parameters As WriteOnHardwareArgs = GetWriteOnHardwareArgs(command, port)

        Return WriteOnHardware(parameters)
    End Function

    ''' <summary>
    ''' Opens the port if needed and writes each command in array order; any exception is traced and
    ''' gives False.
    ''' </summary>
    Public Shared Function WriteOnHardware(ByVal parameters As WriteOnHardwareArgs) As Boolean

        Try
            Using connection As SerialPort = GetOpenedHardwareConnection(parameters)
                If Not connection.IsOpen Then
                    connection.Open()
                End If

                For Each commandString As String In parameters.Commands
                    connection.Write(commandString)
                Next

                If connection.IsOpen Then
                    connection.Close()
                End If

            End Using

            Return True

        Catch ex As Exception
            Trace.WriteLine(ex)
            Return False
        End Try
    End Function

    Public Shared Function ReadHardware(ByVal parameters As ReadHardwareArgs) As String

        Dim connection As SerialPort

        ' A VB array bound is the upper index, so ReadLength "50" gives 51 slots, and slots that
        ' Read leaves unfilled stay Chr(0); a ReadLength that is not an integer throws here,
        ' before the Try.
        Dim resultRead((Convert.ToInt32(parameters.ReadLength))) As Char

        Try
            connection = GetOpenedHardwareConnection(parameters)

            If Not connection.IsOpen Then
                connection.Open()
            End If

            If Not String.IsNullOrEmpty(parameters.CommandBeforeRead) Then
                connection.Write(parameters.CommandBeforeRead)
            End If

            ' Mono does not implement DiscardNull (setting it throws NotImplementedException): the
            ' read goes on without it, the callers taking only the digits of what comes
            Try
                connection.DiscardNull = True
            Catch ex As NotImplementedException
            End Try

            ' The 200 ms pause gives the device time to answer before the single Read. Read
            ' returns what is buffered, up to ReadLength; if nothing arrives within the 2000 ms
            ' timeout, it throws and the empty buffer is returned.
            Threading.Thread.Sleep(200)
            connection.Read(resultRead, 0, Convert.ToInt32(parameters.ReadLength))

            ' Leftover input and output are cleared so the next exchange starts empty.
            connection.DiscardInBuffer()
            connection.DiscardOutBuffer()
        Catch ex As Exception
            Trace.WriteLine(ex)
        Finally
            If Not connection Is Nothing Then
                If connection.IsOpen Then
                    connection.Close()
                End If
            End If
        End Try
        
        Return New String(resultRead).Trim()
        
    End Function

    ''' <summary>
    ''' Opens the port through My.Computer.Ports using only the port name from parameters, then
    ''' waits up to 10 s for one line. Only a timeout is caught; other exceptions reach the caller
    ''' after Finally closes the port.
    ''' </summary>
    Public Shared Function ReadBina(ByVal parameters As ReadHardwareArgs) As String

        Dim strBinaString As String = ""
        Dim result As SerialPort = Nothing

        Try
            result = My.Computer.Ports.OpenSerialPort(parameters.SerialPort)
            result.ReadTimeout = 10000
            result.WriteTimeout = 10000

            Dim _strBinaString As String = result.ReadLine
            If (_strBinaString Is Nothing) Then
                strBinaString = ""
            Else
                strBinaString = _strBinaString
            End If

        Catch ex As TimeoutException
            Trace.WriteLine(ex)
        Finally
            If result IsNot Nothing Then
                result.Close()
            End If
        End Try

        Return strBinaString

    End Function

    Public Shared Function ReadHardwareImpressora(ByVal parameters As ReadHardwareArgs) As String

        Dim resultRead((Convert.ToInt32(parameters.ReadLength))) As Char

        Try
            strRetorno = ""
            hardwareConnection = GetOpenedHardwareConnection(parameters)

            If Not hardwareConnection.IsOpen Then
                hardwareConnection.Open()
            End If
            hardwareConnection.DiscardNull = True
            hardwareConnection.RtsEnable = True
            ' Buffers are cleared before the prompt goes out, so stale bytes are not counted as
            ' the reply.
            hardwareConnection.DiscardInBuffer()
            hardwareConnection.DiscardOutBuffer()
            If Not String.IsNullOrEmpty(parameters.CommandBeforeRead) Then
                hardwareConnection.Write(parameters.CommandBeforeRead)
            End If

            ' Polls up to five times at 500 ms (about 2.5 s) and pumps messages with DoEvents,
            ' stopping as soon as the handler has added non-blank text.
            For i As Integer = 1 To 5
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)
                If Trim(strRetorno) <> "" Then Exit For
            Next

        Catch ex As Exception
            Trace.WriteLine(ex)
        End Try

        Return strRetorno

    End Function

    ''' <summary>
    ''' Reads with ReadLength "1", 9600 baud and Chr(5) as the prompt; on an exception, the error is
    ''' logged and the local strRetorno stays Nothing.
    ''' </summary>
    Public Shared Function ReadHardwareImpressora(ByVal port As String) As String

        Dim strRetorno As String
        Try

            Dim readHardwareArgsParam = New ReadHardwareArgs("1", port, "9600", "8", StopBits.One)
            readHardwareArgsParam.CommandBeforeRead = Chr(5)

            strRetorno = ReadHardwareImpressora(readHardwareArgsParam)

        Catch ex As Exception
            ClassesSelleRioNet.FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try

        Return strRetorno

    End Function

    ''' <summary>
    ''' Returns the cached port without opening it, so callers open it themselves. A new port is
    ''' built when none exists or the name differs, and the old one is disposed first. Only the port
    ''' name, baud and stop bits are applied, and both timeouts are reset to 2000 ms on every call.
    ''' </summary>
    Private Shared Function GetOpenedHardwareConnection(ByVal parameters As HardwareConfig) As SerialPort

        If HardwareCommunicator._serialPort Is Nothing OrElse parameters.SerialPort <> HardwareCommunicator._serialPort.PortName Then
            If Not HardwareCommunicator._serialPort Is Nothing Then
                HardwareCommunicator._serialPort.Dispose()
            End If
            Dim myPort As SerialPort
            myPort = New SerialPort(parameters.SerialPort)

            myPort.BaudRate = parameters.Baud
            myPort.StopBits = parameters.StopBits

            HardwareCommunicator._serialPort = myPort
        End If

        HardwareCommunicator._serialPort.ReadTimeout = 2000
        HardwareCommunicator._serialPort.WriteTimeout = 2000

        Return HardwareCommunicator._serialPort

    End Function

    ''' <summary>
    ''' Runs on the port's event thread for Chars events. It reads every pending byte, but Exit For
    ''' appends only the decimal text of the first byte, so a byte of value 6 adds "6".
    ''' </summary>
    Private Shared Sub hardwareConnection_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles hardwareConnection.DataReceived
        Dim strRet As String = ""
        If e.EventType = SerialData.Chars Then
            Dim buffer As Integer = hardwareConnection.BytesToRead
            If buffer > 0 Then
                Dim bytesData(buffer) As Byte
                Dim byteRead As Byte
                hardwareConnection.Read(bytesData, 0, buffer)
                For Each byteRead In bytesData
                    strRet += byteRead.ToString()
                    Exit For
                Next
            End If
        End If
        strRetorno += strRet
    End Sub
End Class
