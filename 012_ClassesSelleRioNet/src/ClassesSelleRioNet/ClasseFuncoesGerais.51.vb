' Runs one query and copies up to fifteen named columns of its first row into the shared Retorno1
' to Retorno15 fields, which callers read after the call. The query goes either to the remote web
' service, with the configured user, password and store, or directly to SQL Server through the
' given connection string. ZeraRetornos15 is called first, then whichever branch is chosen fills
' the fields. Any exception is logged through cErro, KeyBloqueado(False) is called and the method
' returns False.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Net
Imports ClassesSelleRioNet.Helpers
Imports ClassesSelleRioNet.Configuracoes
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.Web.Script.Serialization
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports SelleRioNet
Imports RalreTix
Imports RalreTix.Models
Imports IntegracaoSocioTorcedor
Imports SelleRioNet.SERV
Imports ElroTor
Imports System.Transactions

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Each CampoN names the column that goes into RetornoN, and an empty name skips that slot. The
    ''' result is True whenever no exception occurs, including when the query returns no rows, so it
    ''' does not tell a caller that a row was found.
    ''' </summary>
    Function ProcuraCampoBD15(ByVal Campo1 As String, ByVal Campo2 As String, ByVal Campo3 As String, ByVal Campo4 As String, ByVal Campo5 As String, ByVal Campo6 As String, ByVal Campo7 As String, ByVal Campo8 As String, ByVal Campo9 As String, ByVal Campo10 As String, ByVal Campo11 As String, ByVal Campo12 As String, ByVal Campo13 As String, ByVal Campo14 As String, ByVal Campo15 As String, ByVal Conexao As String, ByVal Comando As String, Optional ByVal TemWEB As Boolean = False, Optional ByVal mostrarMensagemErro As Boolean = True) As Boolean
        Dim Retorno As Boolean = False
        ' This call sits before the Try, so it runs even when the query later fails.
        Call ZeraRetornos15()
        '******************************************
        Try
            If TemWEB = True Then
                Dim matriz As New ServicoWebRemoto1.Servico2
                Dim Data As New DataSet
                Data = matriz.Retorna_Selecao_1_18(Config.ConfigUserWEB, Config.ConfigSenhaWEB, Comando, Config.ConfigLojaWEB)

                ' Only the first row of the first returned table is used, and any further rows are
                ' ignored.
                If Data.Tables(0).Rows.Count <> 0 Then
                    ' This branch assigns the raw column value, while the SQL branch assigns
                    ' ToString of the value. A name that is not a column of the table throws, so
                    ' control jumps to the Catch and the method returns False.
                    If Campo1 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo1)) Then Retorno1 = Data.Tables(0).Rows(0)(Campo1)
                    If Campo2 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo2)) Then Retorno2 = Data.Tables(0).Rows(0)(Campo2)
                    If Campo3 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo3)) Then Retorno3 = Data.Tables(0).Rows(0)(Campo3)
                    If Campo4 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo4)) Then Retorno4 = Data.Tables(0).Rows(0)(Campo4)
                    If Campo5 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo5)) Then Retorno5 = Data.Tables(0).Rows(0)(Campo5)
                    If Campo6 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo6)) Then Retorno6 = Data.Tables(0).Rows(0)(Campo6)
                    If Campo7 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo7)) Then Retorno7 = Data.Tables(0).Rows(0)(Campo7)
                    If Campo8 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo8)) Then Retorno8 = Data.Tables(0).Rows(0)(Campo8)
                    If Campo9 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo9)) Then Retorno9 = Data.Tables(0).Rows(0)(Campo9)
                    If Campo10 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo10)) Then Retorno10 = Data.Tables(0).Rows(0)(Campo10)
                    If Campo11 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo11)) Then Retorno11 = Data.Tables(0).Rows(0)(Campo11)
                    If Campo12 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo12)) Then Retorno12 = Data.Tables(0).Rows(0)(Campo12)
                    If Campo13 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo13)) Then Retorno13 = Data.Tables(0).Rows(0)(Campo13)
                    If Campo14 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo14)) Then Retorno14 = Data.Tables(0).Rows(0)(Campo14)
                    If Campo15 <> "" AndAlso Not IsDBNull(Data.Tables(0).Rows(0)(Campo15)) Then Retorno15 = Data.Tables(0).Rows(0)(Campo15)
                End If

                ' Disposal happens here only on the success path. If an exception is thrown above,
                ' the DataSet is not disposed.
                If Data IsNot Nothing Then
                    Data.Dispose()
                End If
            Else

                Dim comm As SqlCommand
                Dim reader As SqlDataReader = Nothing
                Dim con As New SqlConnection(Conexao)
                comm = New SqlCommand(Comando, con)
                ' A timeout of 0 makes the command wait without limit for the query to finish.
                comm.CommandTimeout = 0
                Try
                con.Open()
                reader = comm.ExecuteReader

                ' Only one Read is done, so for a query returning several rows, only the first one
                ' fills the fields.
                If reader.Read = True Then
                    If Campo1 <> "" AndAlso Not IsDBNull(reader.Item(Campo1)) Then Retorno1 = reader(Campo1).ToString
                    If Campo2 <> "" AndAlso Not IsDBNull(reader.Item(Campo2)) Then Retorno2 = reader(Campo2).ToString
                    If Campo3 <> "" AndAlso Not IsDBNull(reader.Item(Campo3)) Then Retorno3 = reader(Campo3).ToString
                    If Campo4 <> "" AndAlso Not IsDBNull(reader.Item(Campo4)) Then Retorno4 = reader(Campo4).ToString
                    If Campo5 <> "" AndAlso Not IsDBNull(reader.Item(Campo5)) Then Retorno5 = reader(Campo5).ToString
                    If Campo6 <> "" AndAlso Not IsDBNull(reader.Item(Campo6)) Then Retorno6 = reader(Campo6).ToString
                    If Campo7 <> "" AndAlso Not IsDBNull(reader.Item(Campo7)) Then Retorno7 = reader(Campo7).ToString
                    If Campo8 <> "" AndAlso Not IsDBNull(reader.Item(Campo8)) Then Retorno8 = reader(Campo8).ToString
                    If Campo9 <> "" AndAlso Not IsDBNull(reader.Item(Campo9)) Then Retorno9 = reader(Campo9).ToString
                    If Campo10 <> "" AndAlso Not IsDBNull(reader.Item(Campo10)) Then Retorno10 = reader(Campo10).ToString
                    If Campo11 <> "" AndAlso Not IsDBNull(reader.Item(Campo11)) Then Retorno11 = reader(Campo11).ToString
                    If Campo12 <> "" AndAlso Not IsDBNull(reader.Item(Campo12)) Then Retorno12 = reader(Campo12).ToString
                    If Campo13 <> "" AndAlso Not IsDBNull(reader.Item(Campo13)) Then Retorno13 = reader(Campo13).ToString
                    If Campo14 <> "" AndAlso Not IsDBNull(reader.Item(Campo14)) Then Retorno14 = reader(Campo14).ToString
                    If Campo15 <> "" AndAlso Not IsDBNull(reader.Item(Campo15)) Then Retorno15 = reader(Campo15).ToString
                End If

                Finally
                ' The reader stays Nothing if Open or ExecuteReader threw, hence the check. It is
                ' closed before its connection is closed.
                If reader IsNot Nothing AndAlso reader.IsClosed = False Then
                    reader.Close()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                End Try
            End If

            ' This is reached only when neither branch threw, and it is the sole place the result
            ' becomes True.
            Retorno = True
        Catch ex As Exception
            KeyBloqueado(False)
            ' For a WebException, the log call gets False as its last argument and the fixed
            ' network message is shown here instead, only when mostrarMensagemErro is True. Every
            ' other exception passes mostrarMensagemErro straight to GravaLogErro.
            If TypeOf ex Is WebException Then
                cErro.GravaLogErro(ex, Me, "Comando: " & Comando, False)
                If mostrarMensagemErro Then
                    MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.Critical, Config.paf_nome)
                End If
            Else
                cErro.GravaLogErro(ex, Me, "Comando: " & Comando, mostrarMensagemErro)
            End If
        End Try
        '******************************************
        Return Retorno
    End Function
End Class
End Namespace
