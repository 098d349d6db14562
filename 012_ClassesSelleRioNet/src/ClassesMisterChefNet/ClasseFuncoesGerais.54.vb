' Runs one SQL query and copies up to twenty named columns of its first row into the public
' Retorno string fields, returning whether a row was found. The query goes either to a remote web
' service that answers with a DataSet, or straight to SQL Server through a SqlDataReader. Both
' branches fill the same fields in the same slot order, so the caller reads Retorno1 to Retorno20
' after the call. Those results are shared instance state, so each call first runs ZeraRetornos15,
' and the caller must read the values before the next lookup on the same instance.
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Data.Common
Imports Util
Imports System.Windows.Forms
Imports System.ServiceProcess
Imports System.Management
Imports System.Security.Cryptography
Imports ClassesMisterChefNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais



#Region "Campos Retorno"

    ''' <summary>
    ''' Retorno13 to Retorno20 receive the values of Campo13 to Campo20 in ProcuraCampos20. Each one
    ''' matches its slot by position, not by column name. A slot whose name is empty or whose column
    ''' is DBNull keeps the value the field had after ZeraRetornos15 ran.
    ''' </summary>
    Public Retorno13 As String
    Public Retorno14 As String
    Public Retorno15 As String
    Public Retorno16 As String
    Public Retorno17 As String
    Public Retorno18 As String
    Public Retorno19 As String
    Public Retorno20 As String

#End Region

#Region "Funções Objetos"

    ''' <summary>
    ''' Returns True only when the query yields at least one row, and only that first row is read.
    ''' An empty column name skips its slot. A slot stays untouched when its column is DBNull. A
    ''' column name missing from the result throws, and the Catch then returns False. Slots filled
    ''' before that point keep their new values. Conexao is used only when TemWEB is False.
    ''' </summary>
    Public Function ProcuraCampos20(ByVal Campo1 As String, ByVal Campo2 As String, ByVal Campo3 As String, ByVal Campo4 As String, ByVal Campo5 As String, ByVal Campo6 As String, ByVal Campo7 As String, ByVal Campo8 As String, ByVal Campo9 As String, ByVal Campo10 As String, ByVal Campo11 As String, ByVal Campo12 As String,  _
    ByVal Campo13 As String, ByVal Campo14 As String, ByVal Campo15 As String, ByVal Campo16 As String, ByVal Campo17 As String, ByVal Campo18 As String, ByVal Campo19 As String, ByVal Campo20 As String, ByVal Conexao As String, ByVal Comando As String, Optional ByVal TemWEB As Boolean = False) As Boolean
        ' The False set here is also what the Catch path returns, because True is set only after
        ' every slot has been copied.
        ProcuraCampos20 = False
        ' This runs outside the Try, so an exception it raises is not logged or caught here.
        ZeraRetornos15()
        ' The reader and the connection start as Nothing and stay Nothing on the web path. That is
        ' why the Finally block tests both for Nothing before using them.
        Dim Reader As SqlDataReader
        Dim ComandoBanco As SqlCommand
        Dim ConexaoBanco As SqlClient.SqlConnection
        ' The Catch is taken on either path for any failure: a web call fault, a missing table, an
        ' unknown column, a bad connection string or an SQL error.
        Try
            If TemWEB Then
                ' A new service proxy is built on every call, so nothing about the web session is
                ' kept between lookups.
                Dim WebService As New ServicoWebRemoto1.Servico2()
                ' The empty DataSet created here is replaced by whatever the service call returns.
                Dim ds As New DataSet
                ' The SQL text in Comando is sent as is, along with the user, password and store
                ' taken from Config. Tables(0) must exist, or the lookup fails into the Catch.
                ds = WebService.Retorna_Selecao_1_18(ClassesMisterChefNet.Configuracoes.Config.ConfigUserWEB, ClassesMisterChefNet.Configuracoes.Config.ConfigSenhaWEB, Comando, ClassesMisterChefNet.Configuracoes.Config.ConfigLojaWEB)
                ' An empty result returns False and copies nothing.
                If ds.Tables(0).Rows.Count = 0 Then
                Else
                    ' Slots are independent. If two slots name the same column, both fields get
                    ' the same value. For example, Campo1 = "Total" and Campo2 = "" fill only
                    ' Retorno1, and Retorno2 keeps its earlier value.
                    If Campo1 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo1)) Then
                            ' The implicit Object-to-String conversion formats numbers and dates
                            ' with the current culture, so a value such as 1.5 may come back as
                            ' "1,5".
                            Retorno1 = ds.Tables(0).Rows(0)(Campo1)
                        End If
                    End If
                    ' The twenty blocks run in order from 1 to 20. If Campo7 names an absent
                    ' column, Retorno1 to Retorno6 have already been written when the exception
                    ' jumps to the Catch, and Retorno8 onward are not touched.
                    If Campo2 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo2)) Then
                            Retorno2 = ds.Tables(0).Rows(0)(Campo2)
                        End If
                    End If
                    If Campo3 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo3)) Then
                            Retorno3 = ds.Tables(0).Rows(0)(Campo3)
                        End If
                    End If
                    If Campo4 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo4)) Then
                            Retorno4 = ds.Tables(0).Rows(0)(Campo4)
                        End If
                    End If
                    If Campo5 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo5)) Then
                            Retorno5 = ds.Tables(0).Rows(0)(Campo5)
                        End If
                    End If
                    If Campo6 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo6)) Then
                            Retorno6 = ds.Tables(0).Rows(0)(Campo6)
                        End If
                    End If
                    If Campo7 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo7)) Then
                            Retorno7 = ds.Tables(0).Rows(0)(Campo7)
                        End If
                    End If
                    If Campo8 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo8)) Then
                            Retorno8 = ds.Tables(0).Rows(0)(Campo8)
                        End If
                    End If
                    If Campo9 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo9)) Then
                            Retorno9 = ds.Tables(0).Rows(0)(Campo9)
                        End If
                    End If
                    If Campo10 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo10)) Then
                            Retorno10 = ds.Tables(0).Rows(0)(Campo10)
                        End If
                    End If
                    If Campo11 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo11)) Then
                            Retorno11 = ds.Tables(0).Rows(0)(Campo11)
                        End If
                    End If
                    If Campo12 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo12)) Then
                            Retorno12 = ds.Tables(0).Rows(0)(Campo12)
                        End If
                    End If
                    If Campo13 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo13)) Then
                            Retorno13 = ds.Tables(0).Rows(0)(Campo13)
                        End If
                    End If
                    If Campo14 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo14)) Then
                            Retorno14 = ds.Tables(0).Rows(0)(Campo14)
                        End If
                    End If
                    If Campo15 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo15)) Then
                            Retorno15 = ds.Tables(0).Rows(0)(Campo15)
                        End If
                    End If
                    If Campo16 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo16)) Then
                            Retorno16 = ds.Tables(0).Rows(0)(Campo16)
                        End If
                    End If
                    If Campo17 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo17)) Then
                            Retorno17 = ds.Tables(0).Rows(0)(Campo17)
                        End If
                    End If
                    If Campo18 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo18)) Then
                            Retorno18 = ds.Tables(0).Rows(0)(Campo18)
                        End If
                    End If
                    If Campo19 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo19)) Then
                            Retorno19 = ds.Tables(0).Rows(0)(Campo19)
                        End If
                    End If
                    If Campo20 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo20)) Then
                            Retorno20 = ds.Tables(0).Rows(0)(Campo20)
                        End If
                    End If
                    ' True is set only here, after the last slot, so every slot has been processed
                    ' without an exception before the method reports success.
                    ProcuraCampos20 = True
                End If
                ' The DataSet is disposed only here. The Finally block releases only the reader
                ' and the connection.
                If Not ds Is Nothing Then
                    ds.Dispose()
                End If
            Else
                ' Conexao is a connection string. If it is malformed, the constructor throws, and
                ' that error is logged through the non-network branch of the Catch.
                ConexaoBanco = New SqlClient.SqlConnection(Conexao)
                ComandoBanco = New SqlCommand(Comando, ConexaoBanco)
                ' Zero removes the command timeout, so a slow query waits indefinitely instead of
                ' failing.
                ComandoBanco.CommandTimeout = 0
                ConexaoBanco.Open()
                ' With the default behaviour, the reader exposes only the first result set. Only
                ' one Read is made, so any extra rows are ignored.
                Reader = ComandoBanco.ExecuteReader
                ' No rows leaves the slots untouched and returns False.
                If Reader.Read = False Then
                Else
                    If Campo1 <> "" Then
                        ' Reader(CampoN) looks the column up by name. An unknown name throws
                        ' IndexOutOfRangeException, which ends the copy at that slot. The column
                        ' is read twice per slot, once for the DBNull test and once for the copy,
                        ' and this works because the reader is not opened for sequential access.
                        If Not IsDBNull(Reader(Campo1)) Then
                            Retorno1 = Reader(Campo1)
                        End If
                    End If
                    If Campo2 <> "" Then
                        If Not IsDBNull(Reader(Campo2)) Then
                            Retorno2 = Reader(Campo2)
                        End If
                    End If
                    If Campo3 <> "" Then
                        If Not IsDBNull(Reader(Campo3)) Then
                            Retorno3 = Reader(Campo3)
                        End If
                    End If
                    If Campo4 <> "" Then
                        If Not IsDBNull(Reader(Campo4)) Then
                            Retorno4 = Reader(Campo4)
                        End If
                    End If
                    If Campo5 <> "" Then
                        If Not IsDBNull(Reader(Campo5)) Then
                            Retorno5 = Reader(Campo5)
                        End If
                    End If
                    If Campo6 <> "" Then
                        If Not IsDBNull(Reader(Campo6)) Then
                            Retorno6 = Reader(Campo6)
                        End If
                    End If
                    If Campo7 <> "" Then
                        If Not IsDBNull(Reader(Campo7)) Then
                            Retorno7 = Reader(Campo7)
                        End If
                    End If
                    If Campo8 <> "" Then
                        If Not IsDBNull(Reader(Campo8)) Then
                            Retorno8 = Reader(Campo8)
                        End If
                    End If
                    If Campo9 <> "" Then
                        If Not IsDBNull(Reader(Campo9)) Then
                            Retorno9 = Reader(Campo9)
                        End If
                    End If
                    If Campo10 <> "" Then
                        If Not IsDBNull(Reader(Campo10)) Then
                            Retorno10 = Reader(Campo10)
                        End If
                    End If
                    If Campo11 <> "" Then
                        If Not IsDBNull(Reader(Campo11)) Then
                            Retorno11 = Reader(Campo11)
                        End If
                    End If
                    If Campo12 <> "" Then
                        If Not IsDBNull(Reader(Campo12)) Then
                            Retorno12 = Reader(Campo12)
                        End If
                    End If
                    If Campo13 <> "" Then
                        If Not IsDBNull(Reader(Campo13)) Then
                            Retorno13 = Reader(Campo13)
                        End If
                    End If
                    If Campo14 <> "" Then
                        If Not IsDBNull(Reader(Campo14)) Then
                            Retorno14 = Reader(Campo14)
                        End If
                    End If
                    If Campo15 <> "" Then
                        If Not IsDBNull(Reader(Campo15)) Then
                            Retorno15 = Reader(Campo15)
                        End If
                    End If
                    If Campo16 <> "" Then
                        If Not IsDBNull(Reader(Campo16)) Then
                            Retorno16 = Reader(Campo16)
                        End If
                    End If
                    If Campo17 <> "" Then
                        If Not IsDBNull(Reader(Campo17)) Then
                            Retorno17 = Reader(Campo17)
                        End If
                    End If
                    If Campo18 <> "" Then
                        If Not IsDBNull(Reader(Campo18)) Then
                            Retorno18 = Reader(Campo18)
                        End If
                    End If
                    If Campo19 <> "" Then
                        If Not IsDBNull(Reader(Campo19)) Then
                            Retorno19 = Reader(Campo19)
                        End If
                    End If
                    If Campo20 <> "" Then
                        If Not IsDBNull(Reader(Campo20)) Then
                            Retorno20 = Reader(Campo20)
                        End If
                    End If
                    ' This is reached only after all twenty slots are done, as in the web branch.
                    ' A thrown lookup leaves the False set at the start.
                    ProcuraCampos20 = True
                End If
                ' The reader is closed before its connection.
                If Not Reader.IsClosed Then Reader.Close()
                ' The normal path closes here. When the Finally block then runs, its state checks
                ' find everything already closed and skip the second close.
                If ConexaoBanco.State = ConnectionState.Open Then ConexaoBanco.Close()
            End If
        Catch ex As Exception
            ' Input is released first, so a failure never leaves the keyboard and mouse blocked
            ' while the message box waits for the user.
            KeyBloqueado(False)
            ' Only network failures, typically from the web service call, get the connectivity
            ' warning. Every other exception, including a bad column name or SQL error, is only
            ' logged, with a different final flag passed to GravaLogErro.
            If TypeOf ex Is System.Net.WebException Then
                ' The SQL text is logged with the prefix "Comando: ", so the logged entry records
                ' the query that was attempted.
                cErro.GravaLogErro(ex, Me, "Comando: " & Comando, False)
                ' The message box uses Config.paf_nome as its title. The call blocks until the
                ' user dismisses it, and the method then returns False.
                MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", vbCritical + vbOKOnly, Config.paf_nome)
            Else
                ' Non-network failures show no message here and only go to the log. The caller
                ' learns of them solely through the False result.
                cErro.GravaLogErro(ex, Me, "Comando: " & Comando, True)
            End If
        Finally
            ' The Finally block runs on both paths and after either outcome. It closes the reader
            ' and then the connection, keeping the same order as the success path.
            If Not Reader Is Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
            ' The connection is closed only when it reached the Open state. A connection that
            ' failed to open, or was never created on the web path, is left alone.
            If Not ConexaoBanco Is Nothing AndAlso ConexaoBanco.State = ConnectionState.Open Then ConexaoBanco.Close()
        End Try
    End Function

#End Region

End Class
End Namespace
