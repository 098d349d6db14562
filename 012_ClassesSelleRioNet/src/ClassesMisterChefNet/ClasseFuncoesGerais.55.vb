' Looks up a single record by running a caller-supplied SQL text, either through the remote web
' service or directly against SQL Server, and copies chosen columns of the first row into the
' class's public Retorno string fields. The caller names the columns it wants, calls
' ProcuraCampos25 or ProcuraCampos1Figura, and then reads the Retorno fields; the Boolean result
' only says whether a row came back. Both methods call a reset routine before querying. Both send
' any exception to the same handler, which calls KeyBloqueado(False), logs the error with the
' command text and shows a message box when the web service cannot be reached.
Imports System.Math
Imports ClassesMisterChefNet.Configuracoes.Config
Imports RalreTix
Imports System.Net
Imports System.Net.NetworkInformation
Imports IntegracaoSocioTorcedor
Imports System.IO.Ports
Imports System.Security.Permissions
Imports System.Security.Principal
Imports RenroNex
Imports Util
Imports System.Drawing.Printing
Imports System.Management
Imports EmissorEletronico
Imports System.Security.Policy
Imports System.Windows.Forms
Imports System.Data.SqlClient

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Retorno21 to Retorno30 are output slots that ProcuraCampos25 fills from Campo21 to Campo30,
    ''' in the same numbered pairing as the lower Retorno fields. They are shared instance state, so
    ''' each lookup overwrites the previous one's values, and a caller must read them before
    ''' starting another lookup on the same object.
    ''' </summary>
    Public Retorno21 As String
    Public Retorno22 As String
    Public Retorno23 As String
    Public Retorno24 As String
    Public Retorno25 As String
    Public Retorno26 As String
    Public Retorno27 As String
    Public Retorno28 As String
    Public Retorno29 As String
    Public Retorno30 As String

    ''' <summary>
    ''' Each CampoN names the column whose value goes into RetornoN. Passing "" skips that slot, so
    ''' a caller wanting three columns fills Campo1 to Campo3 and leaves the rest empty. Comando is
    ''' run exactly as given, with no parameters. Conexao is used only when TemWEB is False. Only
    ''' the first row of the result is read and any further rows are ignored.
    ''' </summary>
    Public Function ProcuraCampos25(ByVal Campo1 As String, ByVal Campo2 As String, ByVal Campo3 As String, ByVal Campo4 As String, ByVal Campo5 As String, ByVal Campo6 As String, ByVal Campo7 As String, ByVal Campo8 As String, ByVal Campo9 As String, ByVal Campo10 As String, ByVal Campo11 As String, ByVal Campo12 As String, ByVal Campo13 As String, ByVal Campo14 As String, ByVal Campo15 As String, ByVal Campo16 As String, ByVal Campo17 As String, ByVal Campo18 As String, ByVal Campo19 As String, ByVal Campo20 As String, ByVal Campo21 As String, ByVal Campo22 As String, ByVal Campo23 As String, ByVal Campo24 As String, ByVal Campo25 As String, ByVal Campo26 As String, ByVal Campo27 As String, ByVal Campo28 As String, ByVal Campo29 As String, ByVal Campo30 As String, ByVal Conexao As String, ByVal Comando As String, ByVal TemWEB As Boolean) As Boolean
        ' Stays False when no row comes back and when any exception is raised. It is set to True
        ' only after every requested column has been copied.
        Dim Achou As Boolean = False
        ' The reset runs before the query, so on a miss or an error the Retorno fields keep the
        ' values ZeraRetornos15 left, not values from an earlier lookup.
        ZeraRetornos15()
        Try
            ' The web path gets a DataSet from the service using the configured user, password and
            ' store. The direct path opens its own SqlConnection with Conexao.
            If TemWEB Then
                Dim ds As DataSet
                Dim servico As New ServicoWebRemoto1.Servico2
                ds = New DataSet
                ' If the service returns Nothing or a DataSet with no tables, Tables(0) throws.
                ' That ends in the general, non-web branch of the Catch.
                ds = servico.Retorna_Selecao_1_18(Configuracoes.Config.ConfigUserWEB, Configuracoes.Config.ConfigSenhaWEB, Comando, Configuracoes.Config.ConfigLojaWEB)
                ' An empty first table means no match: Achou stays False and no Retorno field is
                ' written.
                If ds.Tables(0).Rows.Count = 0 Then
                Else
                    ' A column name that is not in the row makes the DataRow indexer throw. Fields
                    ' already copied above keep their new values while Achou stays False, so a
                    ' caller may see a partly filled set. A DBNull value is skipped and the field
                    ' keeps its reset value. Any other value goes through CStr, so an integer 42
                    ' becomes "42", and dates and decimals are formatted by the current culture.
                    If Campo1 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo1)) Then
                        Retorno1 = CStr(ds.Tables(0).Rows(0)(Campo1))
                    End If
                    If Campo2 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo2)) Then
                        Retorno2 = CStr(ds.Tables(0).Rows(0)(Campo2))
                    End If
                    If Campo3 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo3)) Then
                        Retorno3 = CStr(ds.Tables(0).Rows(0)(Campo3))
                    End If
                    If Campo4 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo4)) Then
                        Retorno4 = CStr(ds.Tables(0).Rows(0)(Campo4))
                    End If
                    If Campo5 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo5)) Then
                        Retorno5 = CStr(ds.Tables(0).Rows(0)(Campo5))
                    End If
                    If Campo6 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo6)) Then
                        Retorno6 = CStr(ds.Tables(0).Rows(0)(Campo6))
                    End If
                    If Campo7 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo7)) Then
                        Retorno7 = CStr(ds.Tables(0).Rows(0)(Campo7))
                    End If
                    If Campo8 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo8)) Then
                        Retorno8 = CStr(ds.Tables(0).Rows(0)(Campo8))
                    End If
                    If Campo9 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo9)) Then
                        Retorno9 = CStr(ds.Tables(0).Rows(0)(Campo9))
                    End If
                    If Campo10 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo10)) Then
                        Retorno10 = CStr(ds.Tables(0).Rows(0)(Campo10))
                    End If
                    If Campo11 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo11)) Then
                        Retorno11 = CStr(ds.Tables(0).Rows(0)(Campo11))
                    End If
                    If Campo12 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo12)) Then
                        Retorno12 = CStr(ds.Tables(0).Rows(0)(Campo12))
                    End If
                    If Campo13 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo13)) Then
                        Retorno13 = CStr(ds.Tables(0).Rows(0)(Campo13))
                    End If
                    If Campo14 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo14)) Then
                        Retorno14 = CStr(ds.Tables(0).Rows(0)(Campo14))
                    End If
                    If Campo15 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo15)) Then
                        Retorno15 = CStr(ds.Tables(0).Rows(0)(Campo15))
                    End If
                    If Campo16 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo16)) Then
                        Retorno16 = CStr(ds.Tables(0).Rows(0)(Campo16))
                    End If
                    If Campo17 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo17)) Then
                        Retorno17 = CStr(ds.Tables(0).Rows(0)(Campo17))
                    End If
                    If Campo18 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo18)) Then
                        Retorno18 = CStr(ds.Tables(0).Rows(0)(Campo18))
                    End If
                    If Campo19 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo19)) Then
                        Retorno19 = CStr(ds.Tables(0).Rows(0)(Campo19))
                    End If
                    If Campo20 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo20)) Then
                        Retorno20 = CStr(ds.Tables(0).Rows(0)(Campo20))
                    End If
                    If Campo21 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo21)) Then
                        Retorno21 = CStr(ds.Tables(0).Rows(0)(Campo21))
                    End If
                    If Campo22 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo22)) Then
                        Retorno22 = CStr(ds.Tables(0).Rows(0)(Campo22))
                    End If
                    If Campo23 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo23)) Then
                        Retorno23 = CStr(ds.Tables(0).Rows(0)(Campo23))
                    End If
                    If Campo24 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo24)) Then
                        Retorno24 = CStr(ds.Tables(0).Rows(0)(Campo24))
                    End If
                    If Campo25 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo25)) Then
                        Retorno25 = CStr(ds.Tables(0).Rows(0)(Campo25))
                    End If
                    If Campo26 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo26)) Then
                        Retorno26 = CStr(ds.Tables(0).Rows(0)(Campo26))
                    End If
                    If Campo27 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo27)) Then
                        Retorno27 = CStr(ds.Tables(0).Rows(0)(Campo27))
                    End If
                    If Campo28 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo28)) Then
                        Retorno28 = CStr(ds.Tables(0).Rows(0)(Campo28))
                    End If
                    If Campo29 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo29)) Then
                        Retorno29 = CStr(ds.Tables(0).Rows(0)(Campo29))
                    End If
                    If Campo30 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo30)) Then
                        Retorno30 = CStr(ds.Tables(0).Rows(0)(Campo30))
                    End If
                    ' A row counts as found even when every requested column was DBNull or every
                    ' Campo was "".
                    Achou = True
                End If
                ' Only the success path reaches this disposal. An exception above skips it and
                ' leaves the DataSet to the garbage collector.
                If ds IsNot Nothing Then
                    ds.Dispose()
                End If
            Else
                ' The command and reader are not wrapped in Using. Only the connection is, and
                ' disposing it on leaving the block also ends the reader.
                Dim cmd As SqlCommand
                Dim dr As SqlDataReader
                Using conn As New SqlConnection(Conexao)
                cmd = New SqlCommand(Comando, conn)
                ' A timeout of 0 removes the limit, so a slow query blocks the caller until the
                ' server answers.
                cmd.CommandTimeout = 0
                conn.Open()
                ' ExecuteReader happens after Open because SqlCommand needs an open connection.
                dr = cmd.ExecuteReader()
                ' Read moves to the first row. False means an empty result, and the later Achou =
                ' True is skipped.
                If Not dr.Read() Then
                Else
                    ' The SqlDataReader indexer throws IndexOutOfRangeException for an unknown
                    ' column name. As on the web path, fields filled before the failure keep their
                    ' values and Achou stays False.
                    If Campo1 <> "" AndAlso Not IsDBNull(dr(Campo1)) Then
                        Retorno1 = CStr(dr(Campo1))
                    End If
                    If Campo2 <> "" AndAlso Not IsDBNull(dr(Campo2)) Then
                        Retorno2 = CStr(dr(Campo2))
                    End If
                    If Campo3 <> "" AndAlso Not IsDBNull(dr(Campo3)) Then
                        Retorno3 = CStr(dr(Campo3))
                    End If
                    If Campo4 <> "" AndAlso Not IsDBNull(dr(Campo4)) Then
                        Retorno4 = CStr(dr(Campo4))
                    End If
                    If Campo5 <> "" AndAlso Not IsDBNull(dr(Campo5)) Then
                        Retorno5 = CStr(dr(Campo5))
                    End If
                    If Campo6 <> "" AndAlso Not IsDBNull(dr(Campo6)) Then
                        Retorno6 = CStr(dr(Campo6))
                    End If
                    If Campo7 <> "" AndAlso Not IsDBNull(dr(Campo7)) Then
                        Retorno7 = CStr(dr(Campo7))
                    End If
                    If Campo8 <> "" AndAlso Not IsDBNull(dr(Campo8)) Then
                        Retorno8 = CStr(dr(Campo8))
                    End If
                    If Campo9 <> "" AndAlso Not IsDBNull(dr(Campo9)) Then
                        Retorno9 = CStr(dr(Campo9))
                    End If
                    If Campo10 <> "" AndAlso Not IsDBNull(dr(Campo10)) Then
                        Retorno10 = CStr(dr(Campo10))
                    End If
                    If Campo11 <> "" AndAlso Not IsDBNull(dr(Campo11)) Then
                        Retorno11 = CStr(dr(Campo11))
                    End If
                    If Campo12 <> "" AndAlso Not IsDBNull(dr(Campo12)) Then
                        Retorno12 = CStr(dr(Campo12))
                    End If
                    If Campo13 <> "" AndAlso Not IsDBNull(dr(Campo13)) Then
                        Retorno13 = CStr(dr(Campo13))
                    End If
                    If Campo14 <> "" AndAlso Not IsDBNull(dr(Campo14)) Then
                        Retorno14 = CStr(dr(Campo14))
                    End If
                    If Campo15 <> "" AndAlso Not IsDBNull(dr(Campo15)) Then
                        Retorno15 = CStr(dr(Campo15))
                    End If
                    If Campo16 <> "" AndAlso Not IsDBNull(dr(Campo16)) Then
                        Retorno16 = CStr(dr(Campo16))
                    End If
                    If Campo17 <> "" AndAlso Not IsDBNull(dr(Campo17)) Then
                        Retorno17 = CStr(dr(Campo17))
                    End If
                    If Campo18 <> "" AndAlso Not IsDBNull(dr(Campo18)) Then
                        Retorno18 = CStr(dr(Campo18))
                    End If
                    If Campo19 <> "" AndAlso Not IsDBNull(dr(Campo19)) Then
                        Retorno19 = CStr(dr(Campo19))
                    End If
                    If Campo20 <> "" AndAlso Not IsDBNull(dr(Campo20)) Then
                        Retorno20 = CStr(dr(Campo20))
                    End If
                    If Campo21 <> "" AndAlso Not IsDBNull(dr(Campo21)) Then
                        Retorno21 = CStr(dr(Campo21))
                    End If
                    If Campo22 <> "" AndAlso Not IsDBNull(dr(Campo22)) Then
                        Retorno22 = CStr(dr(Campo22))
                    End If
                    If Campo23 <> "" AndAlso Not IsDBNull(dr(Campo23)) Then
                        Retorno23 = CStr(dr(Campo23))
                    End If
                    If Campo24 <> "" AndAlso Not IsDBNull(dr(Campo24)) Then
                        Retorno24 = CStr(dr(Campo24))
                    End If
                    If Campo25 <> "" AndAlso Not IsDBNull(dr(Campo25)) Then
                        Retorno25 = CStr(dr(Campo25))
                    End If
                    If Campo26 <> "" AndAlso Not IsDBNull(dr(Campo26)) Then
                        Retorno26 = CStr(dr(Campo26))
                    End If
                    If Campo27 <> "" AndAlso Not IsDBNull(dr(Campo27)) Then
                        Retorno27 = CStr(dr(Campo27))
                    End If
                    If Campo28 <> "" AndAlso Not IsDBNull(dr(Campo28)) Then
                        Retorno28 = CStr(dr(Campo28))
                    End If
                    If Campo29 <> "" AndAlso Not IsDBNull(dr(Campo29)) Then
                        Retorno29 = CStr(dr(Campo29))
                    End If
                    If Campo30 <> "" AndAlso Not IsDBNull(dr(Campo30)) Then
                        Retorno30 = CStr(dr(Campo30))
                    End If
                    ' As on the web path, finding a row is enough for True, whatever the column
                    ' values were.
                    Achou = True
                End If
                ' Closing the reader before the connection follows the usual ADO.NET order. If an
                ' exception is raised, the Using disposal is what releases both.
                If Not dr.IsClosed Then
                    dr.Close()
                End If
                If conn.State = ConnectionState.Open Then
                    conn.Close()
                End If
                End Using
            End If
        Catch ex As Exception
            ' KeyBloqueado(False) is called before logging on every failure, whether from the web
            ' service, SQL, or a bad column name.
            KeyBloqueado(False)
            ' Only WebException gets the user-facing message box, and its log call passes False as
            ' the last argument. Every other exception type, including SqlException and the
            ' column-lookup errors, is logged with True and shows no message here.
            If TypeOf ex Is WebException Then
                cErro.GravaLogErro(ex, Me, "Comando: " & Comando, False)
                MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            Else
                cErro.GravaLogErro(ex, Me, "Comando: " & Comando, True)
            End If
        End Try
        ' After a failure the return value is False, which callers cannot tell apart from a query
        ' that simply returned no rows.
        Return Achou
    End Function

    ''' <summary>
    ''' A single-column version of the same lookup: it fills only Retorno1 from column Campo1 of the
    ''' first row, using the same web-or-direct choice and the same error handling as
    ''' ProcuraCampos25.
    ''' </summary>
    Public Function ProcuraCampos1Figura(ByVal Campo1 As String, ByVal Conexao As String, ByVal Comando As String, ByVal TemWEB As Boolean) As Boolean
        Dim Achou As Boolean = False
        ' This resets through ZeraRetorno1 rather than ZeraRetornos15. Whatever the other Retorno
        ' fields held before the call is not touched by this method.
        ZeraRetorno1()
        Try
            If TemWEB Then
                Dim ds As DataSet
                Dim servico As New ServicoWebRemoto1.Servico2
                ds = New DataSet
                ' This uses the same service call and configured credentials as ProcuraCampos25,
                ' so the same Comando text gives the same row on either method.
                ds = servico.Retorna_Selecao_1_18(Configuracoes.Config.ConfigUserWEB, Configuracoes.Config.ConfigSenhaWEB, Comando, Configuracoes.Config.ConfigLojaWEB)
                If ds.Tables(0).Rows.Count = 0 Then
                Else
                    ' An empty Campo1 turns the call into a pure existence check. Achou still
                    ' reports whether a row came back, and Retorno1 is left as reset.
                    If Campo1 <> "" AndAlso Not IsDBNull(ds.Tables(0).Rows(0)(Campo1)) Then
                        Retorno1 = CStr(ds.Tables(0).Rows(0)(Campo1))
                    End If
                    ' True means the first table had at least one row, even if the value was
                    ' DBNull.
                    Achou = True
                End If
                If ds IsNot Nothing Then
                    ds.Dispose()
                End If
            Else
                Dim cmd As SqlCommand
                Dim dr As SqlDataReader
                Using conn As New SqlConnection(Conexao)
                cmd = New SqlCommand(Comando, conn)
                ' This has the same unlimited timeout as the 30-column version.
                cmd.CommandTimeout = 0
                conn.Open()
                dr = cmd.ExecuteReader()
                If Not dr.Read() Then
                Else
                    ' An unknown column name throws here and lands in the Catch with Achou still
                    ' False.
                    If Campo1 <> "" AndAlso Not IsDBNull(dr(Campo1)) Then
                        Retorno1 = CStr(dr(Campo1))
                    End If
                    Achou = True
                End If
                If Not dr.IsClosed Then
                    dr.Close()
                End If
                If conn.State = ConnectionState.Open Then
                    conn.Close()
                End If
                End Using
            End If
        Catch ex As Exception
            ' The handler matches ProcuraCampos25's branch for branch, so a web outage shows the
            ' same message box from either method.
            KeyBloqueado(False)
            If TypeOf ex Is WebException Then
                cErro.GravaLogErro(ex, Me, "Comando: " & Comando, False)
                MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            Else
                cErro.GravaLogErro(ex, Me, "Comando: " & Comando, True)
            End If
        End Try
        ' The result is True only when a row was read and no exception followed.
        Return Achou
    End Function
End Class
End Namespace
