' Holds the process-wide state shared by the program: connection settings, the system version and
' the form-activation counter. It also declares the ANSI kernel32 INI-file routines and small
' helpers built on them. The helpers catch exceptions and show them in a message box instead of
' passing them to the caller.
Option Explicit On 
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Text
Imports System.Data.SqlClient

Module ModuloGeral
#Region "Rotina Leitura INI"
    ' Declaração da Rotina GetPrivateProfileString da KERNAL32
    Public Declare Function GetPrivateProfileString _
        Lib "kernel32.dll" _
        Alias "GetPrivateProfileStringA" _
        (ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByVal lpReturnedString As StringBuilder, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String) _
    As Integer

    ' Declaração da Rotina WritePrivateProfileString da KERNAL32
    Public Declare Function WritePrivateProfileString _
        Lib "kernel32.dll" _
        Alias "WritePrivateProfileStringA" _
        (ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String) _
    As Integer

    ' Declaração da Rotina GetPrivateProfileInt da KERNAL32
    Public Declare Function GetPrivateProfileInt _
        Lib "kernel32.dll" _
        Alias "GetPrivateProfileIntA" _
        (ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal nDefault As Integer, _
        ByVal lpFileName As String) _
    As Integer
#End Region

    Public ServidorDadosLocal As String = ""
    Public BancoDadosLocal As String = ""
    Public UsuarioDadosLocal As String = ""
    Public SenhaDadosLocal As String = ""
    ''' <summary>
    ''' Built by Form1.IniciaPrograma with connection pooling turned off.
    ''' </summary>
    Public ConexaoDadosLocal As String = ""


    ''' <summary>
    ''' Filled from the database by Form1 and read by DarumaAlteraMensagemAplicativo.
    ''' </summary>
    Public gVersaoSistema As String = ""
    ''' <summary>
    ''' Counts Form1 Activated events; the setup runs only when it reaches 1.
    ''' </summary>
    Public gControleTela As Short = 0

    Public Function LeDadoArquivoIni(ByVal GrupoINI As String, _
                                              ByVal ChaveINI As String, _
                                              ByVal ValorPadraoINI As String, _
                                             ByVal ArquivoINI As String) As String
        Try
            Dim ByValBuffer As Integer
            ' Values longer than 255 characters are cut, since the buffer also holds the
            ' terminating null.
            Dim sb As New StringBuilder(256)
            ' Returns the number of characters copied; a missing key copies the default, so zero
            ' means the value or default was empty.
            ByValBuffer = GetPrivateProfileString(GrupoINI, ChaveINI, ValorPadraoINI, sb, sb.Capacity, ArquivoINI)


            If ByValBuffer > 0 Then
                ' Cuts the text to the returned count, so nothing past the copied characters is
                ' returned.
                LeDadoArquivoIni = Left$(sb.ToString(), ByValBuffer)
            Else
                LeDadoArquivoIni = ValorPadraoINI
            End If
        Catch ex As Exception
            ' After an exception nothing was assigned, so the caller receives Nothing.
            MsgBox(ex.Message)
        End Try
    End Function


    Public Function ConsultaNomePC() As String



        Try
            ConsultaNomePC = System.Environment.MachineName

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Public Sub FrmEvento()

        Try

            ' Processes pending window messages so the form can repaint during long work; any
            ' error is ignored.
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
        End Try

    End Sub

End Module
