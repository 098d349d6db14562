' These functions run one query, either through the remote web service (Retorna_Selecao_1_18 with
' the configured user, password and store) or directly over SqlClient using the Conexao string,
' and copy named columns of the first result row into the shared Retorno fields. Each function
' first calls a ZeraRetorno routine, so callers read Retorno1 and the others only after the call
' returns, and a blank column name or a DBNull value leaves that field at its reset value.
' Failures are caught, followed by KeyBloqueado(False) and cErro.GravaLogErro, and web exceptions
' also show a fixed message box. ProcuraCampoBD1 and ProcuraCampoBD5 also write the SQL text and
' its execution time through GravaLog.
Imports ClassesSelleRioNet.ClasseEnviaPedido
Imports System.Math
Imports System
Imports ClassesSelleRioNet.Configuracoes
Imports Util.FuncoesUteis
Imports ClassesSelleRioNet.ConexoesBD
Imports ClassesSelleRioNet.ValidadorCnpjCpf
Imports System.Runtime.InteropServices

Imports System.Net
Imports System.Net.Mime.MediaTypeNames
Imports System.Xml.Serialization

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

	''' <summary>
	''' Fills Retorno1 to Retorno15 from the first row. Unlike the other functions here, it returns
	''' True only when a row was read, so False means either an empty result or an exception. A
	''' column name that is missing from the result throws inside the If chain, and the fields
	''' assigned before it keep their new values.
	''' </summary>
	Public Function ProcuraCampos15(ByVal Campo1 As String, ByVal Campo2 As String, ByVal Campo3 As String, ByVal Campo4 As String, ByVal Campo5 As String, ByVal Campo6 As String, ByVal Campo7 As String, ByVal Campo8 As String, ByVal Campo9 As String, ByVal Campo10 As String, ByVal Campo11 As String, ByVal Campo12 As String, ByVal Campo13 As String, ByVal Campo14 As String, ByVal Campo15 As String, ByVal Conexao As String, ByVal Comando As String, ByVal TemWEB As Boolean) As Boolean
		Dim Retorno As Boolean = False
		' The reset runs before the query so that values from an earlier call do not survive a
		' blank name, a null column or an empty result.
		ZeraRetornos15()
		Try
			If TemWEB Then
				Dim conn As New ServicoWebRemoto1.Servico2
				Dim ds As New DataSet
				' Web path: the SQL text is sent as is, and Conexao is ignored. Only Tables(0) of
				' the returned DataSet is read.
				ds = conn.Retorna_Selecao_1_18(ConfigUserWEB, ConfigSenhaWEB, Comando, ConfigLojaWEB)

				' Only row 0 is used. For a query returning 3 rows, every field comes from the
				' first row and the other two are ignored.
				If ds.Tables(0).Rows.Count <> 0 Then
					' An empty name skips the slot, so callers pass "" for the columns they do not
					' need.
					If Campo1 <> "" Then
						' A DBNull value is not assigned, and the field keeps the value set by the
						' reset.
						If Not IsDBNull(ds.Tables(0).Rows(0)(Campo1)) Then
							Retorno1 = ds.Tables(0).Rows(0)(Campo1)
						End If
					End If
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
					Retorno = True
				End If
				If ds IsNot Nothing Then
					ds.Dispose()
				End If
			Else
				' SQL path: the Using block disposes the connection even when Open, ExecuteReader
				' or a column lookup throws.
				Using conn As New SqlClient.SqlConnection(Conexao)
				Dim comm As New System.Data.SqlClient.SqlCommand(Comando, conn)
				Dim reader As SqlClient.SqlDataReader
				' A CommandTimeout of 0 makes ADO.NET wait for the command without limit.
				comm.CommandTimeout = 0

				conn.Open()
				reader = comm.ExecuteReader()

				' Read() moves to the first row. When it returns False the result was empty, no
				' field is set and Retorno stays False.
				If reader.Read() Then
					If Campo1 <> "" Then
						If Not IsDBNull(reader(Campo1)) Then
							Retorno1 = reader(Campo1)
						End If
					End If
					If Campo2 <> "" Then
						If Not IsDBNull(reader(Campo2)) Then
							Retorno2 = reader(Campo2)
						End If
					End If
					If Campo3 <> "" Then
						If Not IsDBNull(reader(Campo3)) Then
							Retorno3 = reader(Campo3)
						End If
					End If
					If Campo4 <> "" Then
						If Not IsDBNull(reader(Campo4)) Then
							Retorno4 = reader(Campo4)
						End If
					End If
					If Campo5 <> "" Then
						If Not IsDBNull(reader(Campo5)) Then
							Retorno5 = reader(Campo5)
						End If
					End If
					If Campo6 <> "" Then
						If Not IsDBNull(reader(Campo6)) Then
							Retorno6 = reader(Campo6)
						End If
					End If
					If Campo7 <> "" Then
						If Not IsDBNull(reader(Campo7)) Then
							Retorno7 = reader(Campo7)
						End If
					End If
					If Campo8 <> "" Then
						If Not IsDBNull(reader(Campo8)) Then
							Retorno8 = reader(Campo8)
						End If
					End If
					If Campo9 <> "" Then
						If Not IsDBNull(reader(Campo9)) Then
							Retorno9 = reader(Campo9)
						End If
					End If
					If Campo10 <> "" Then
						If Not IsDBNull(reader(Campo10)) Then
							Retorno10 = reader(Campo10)
						End If
					End If
					If Campo11 <> "" Then
						If Not IsDBNull(reader(Campo11)) Then
							Retorno11 = reader(Campo11)
						End If
					End If
					If Campo12 <> "" Then
						If Not IsDBNull(reader(Campo12)) Then
							Retorno12 = reader(Campo12)
						End If
					End If
					If Campo13 <> "" Then
						If Not IsDBNull(reader(Campo13)) Then
							Retorno13 = reader(Campo13)
						End If
					End If
					If Campo14 <> "" Then
						If Not IsDBNull(reader(Campo14)) Then
							Retorno14 = reader(Campo14)
						End If
					End If
					If Campo15 <> "" Then
						If Not IsDBNull(reader(Campo15)) Then
							Retorno15 = reader(Campo15)
						End If
					End If
					Retorno = True
				End If
				If Not reader.IsClosed Then
					reader.Close()
				End If
				If conn.State = System.Data.ConnectionState.Open Then
					conn.Close()
				End If
				End Using
			End If
		Catch eX As Exception
			' Exceptions from both paths end here. The function then returns whatever Retorno
			' held, which is False for this function.
			KeyBloqueado(False)
			' Web exceptions are logged with the last argument False and get the fixed network
			' message box. All other exceptions are logged with True.
			If TypeOf eX Is System.Net.WebException Then
				cErro.GravaLogErro(eX, Me, "Comando: " & Comando, False)
				MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, paf_nome)
			Else
				cErro.GravaLogErro(eX, Me, "Comando: " & Comando, True)
			End If
		End Try
		Return Retorno

    End Function

    ''' <summary>
    ''' Reads one column into Retorno1. It returns True whenever no exception occurred, including
    ''' empty results and null values, so a True result alone does not mean a value was found.
    ''' Passing mostrarMensagemErro as False suppresses the web message box and is passed as the
    ''' last argument to GravaLogErro.
    ''' </summary>
    Public Function ProcuraCampoBD1(ByVal Campo1 As String, ByVal Conexao As String, ByVal Comando As String, Optional ByVal TemWEB As Boolean = False, Optional ByVal mostrarMensagemErro As Boolean = True) As Boolean
        Dim Retorno As Boolean = False
        ZeraRetorno1()
		' ultimaExecucao stays at DateTime.MinValue until just before ExecuteReader. The catch
		' block uses that to decide whether to log a timing line.
		Dim ultimaExecucao As DateTime
		' These are declared outside the Try so that the Finally block can reach the reader and
		' the connection.
		Dim ds As DataSet
		Dim conn As ServicoWebRemoto1.Servico2
		Dim comm As SqlClient.SqlCommand
		Dim reader As SqlClient.SqlDataReader
		Dim connString As SqlClient.SqlConnection
        Dim ex as Exception

		Try
			If TemWEB Then
				conn = New ServicoWebRemoto1.Servico2
				ds = New DataSet
				ds = conn.Retorna_Selecao_1_18(ConfigUserWEB, ConfigSenhaWEB, Comando, ConfigLojaWEB)
				' This variant checks the DataSet for Nothing before reading Tables(0).
				If ds IsNot Nothing Then
					If ds.Tables(0).Rows.Count <> 0 Then
						If Campo1 <> "" Then
							If Not IsDBNull(ds.Tables(0).Rows(0)(Campo1)) Then
								Retorno1 = ds.Tables(0).Rows(0)(Campo1)
							End If
						End If
					End If
				End If
				If ds IsNot Nothing Then
					ds.Dispose()
				End If
			Else
				connString = New SqlClient.SqlConnection(Conexao)
				comm = New System.Data.SqlClient.SqlCommand(Comando, connString)
				comm.CommandTimeout = 0

				connString.Open()
				' The SQL text is logged after Open succeeds and before it runs. A failure in Open
				' therefore leaves neither the command line nor a timing line in that log.
				GravaLog(Comando, True, False)
				ultimaExecucao = Now

				reader = comm.ExecuteReader()
				' The time covers only ExecuteReader, not reading the row. A 1.5-second execution
				' logs "Tempo:00:00:01.5000000;OK".
				GravaLog("Tempo:" & DateTime.Now.Subtract(ultimaExecucao).ToString & ";OK", False, True)

				If reader.Read() Then
					If Campo1 <> "" Then
						If Not IsDBNull(reader(Campo1)) Then
							Retorno1 = reader(Campo1)
						End If
					End If
				End If
				If Not reader.IsClosed Then
					reader.Close()
				End If
				If connString.State = System.Data.ConnectionState.Open Then
					connString.Close()
				End If
			End If

			' This is reached after either path completes without throwing, whether or not a row
			' or value was found.
			Retorno = True
		Catch ex
			' An ERRO timing line is written only when the query had started, meaning
			' ultimaExecucao was set.
			If ultimaExecucao <> DateTime.MinValue Then
				GravaLog("Tempo:" & DateTime.Now.Subtract(ultimaExecucao).ToString & ";ERRO", False, True)
			End If
			KeyBloqueado(False)
			If TypeOf ex Is System.Net.WebException Then
				cErro.GravaLogErro(Ex, Me, "Comando: " & Comando, False)
				If mostrarMensagemErro Then
					MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Config.paf_nome)
				End If
			Else
				cErro.GravaLogErro(Ex, Me, "Comando: " & Comando, mostrarMensagemErro)
			End If
		Finally
			' The Finally block runs on success and on failure. On the web path, reader and
			' connString were never assigned, so both checks skip.
			If reader IsNot Nothing AndAlso Not reader.IsClosed Then
				reader.Close()
			End If
			If connString IsNot Nothing Then
				connString.Dispose()
			End If
		End Try
		Return Retorno

	End Function

	''' <summary>
	''' Reads up to two columns into Retorno1 and Retorno2. Because every parameter after Campo1 is
	''' optional, Conexao and Comando must be passed by position or by name for a real query. It
	''' returns True on any run without an exception, even with no row.
	''' </summary>
	Public Function ProcuraCampoBD(ByVal Campo1 As String, Optional ByVal Campo2 As String = "", Optional ByVal Conexao As String = "", Optional ByVal Comando As String = "", Optional ByVal TemWEB As Boolean = False) As Boolean
		Dim Retorno As Boolean = False
		' Uses the ten-field reset even though only two fields are filled here.
		ZeraRetornos10()
		Try
			If TemWEB Then
				Dim conn As New ServicoWebRemoto1.Servico2
				Dim ds As New DataSet
				ds = conn.Retorna_Selecao_1_18(ConfigUserWEB, ConfigSenhaWEB, Comando, ConfigLojaWEB)

				' Unlike ProcuraCampoBD1, the DataSet is used without a Nothing check.
				If ds.Tables(0).Rows.Count <> 0 Then
					If Campo1 <> "" Then
						If Not IsDBNull(ds.Tables(0).Rows(0)(Campo1)) Then
							Retorno1 = ds.Tables(0).Rows(0)(Campo1)
						End If
					End If
					If Campo2 <> "" Then
						If Not IsDBNull(ds.Tables(0).Rows(0)(Campo2)) Then
							Retorno2 = ds.Tables(0).Rows(0)(Campo2)
						End If
					End If
				End If
				If ds IsNot Nothing Then
					ds.Dispose()
				End If
			Else
				' SQL path: the connection is disposed by the Using block, and there is no timing
				' log in this function.
				Using conn As New SqlClient.SqlConnection(Conexao)
				Dim comm As New System.Data.SqlClient.SqlCommand(Comando, conn)
				Dim reader As SqlClient.SqlDataReader

                comm.CommandTimeout = 0

				conn.Open()

				reader = comm.ExecuteReader()

				If reader.Read() Then
					If Campo1 <> "" Then
						If Not IsDBNull(reader(Campo1)) Then
							Retorno1 = reader(Campo1)
						End If
					End If
					If Campo2 <> "" Then
						If Not IsDBNull(reader(Campo2)) Then
							Retorno2 = reader(Campo2)
						End If
					End If

				End If
                If Not reader.IsClosed Then
                    reader.Close()
                End If
                If conn.State = System.Data.ConnectionState.Open Then
                    conn.Close()
                End If
                End Using

            End If
            ' True means only that no exception occurred. Callers must check the Retorno fields to
            ' learn whether anything was found.
            Retorno = True
        Catch eX As Exception
            KeyBloqueado(False)
            If TypeOf eX Is System.Net.WebException Then
                cErro.GravaLogErro(eX, Me, "Comando: " & Comando, False)
                MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, paf_nome)
            Else
                cErro.GravaLogErro(eX, Me, "Comando: " & Comando, True)
            End If
        End Try
        Return Retorno

    End Function

    ''' <summary>
    ''' Reads up to five columns into Retorno1 to Retorno5 and adds the same SQL and timing log as
    ''' ProcuraCampoBD1. It has no option to suppress the web error box, and it returns True on any
    ''' run without an exception.
    ''' </summary>
    Public Function ProcuraCampoBD5(ByVal Campo1 As String, ByVal Campo2 As String, ByVal Campo3 As String, ByVal Campo4 As String, ByVal Campo5 As String, ByVal Conexao As String, ByVal Comando As String, ByVal TemWEB As Boolean) As Boolean
		Dim Retorno As Boolean = False
		' Same ten-field reset as ProcuraCampoBD, so unused slots are cleared too.
		ZeraRetornos10()

		Dim ultimaExecucao As DateTime

		Dim ds As DataSet
		Dim conn As ServicoWebRemoto1.Servico2
		Dim comm As SqlClient.SqlCommand
		Dim reader As SqlClient.SqlDataReader
		Dim connString As SqlClient.SqlConnection

		Try
			If TemWEB Then
				conn = New ServicoWebRemoto1.Servico2
				ds = New DataSet
				ds = conn.Retorna_Selecao_1_18(ConfigUserWEB, ConfigSenhaWEB, Comando, ConfigLojaWEB)

				If ds.Tables(0).Rows.Count <> 0 Then
					If Campo1 <> "" Then
						If Not IsDBNull(ds.Tables(0).Rows(0)(Campo1)) Then
							Retorno1 = ds.Tables(0).Rows(0)(Campo1)
						End If
					End If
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
				End If
				If ds IsNot Nothing Then
					ds.Dispose()
				End If
			Else
				connString = New SqlClient.SqlConnection(Conexao)
				comm = New System.Data.SqlClient.SqlCommand(Comando, connString)
				comm.CommandTimeout = 0

				connString.Open()
				' The command is logged only on the SQL path. Web queries leave no GravaLog entry.
				GravaLog(Comando, True, False)
				ultimaExecucao = Now

				reader = comm.ExecuteReader()
				GravaLog("Tempo:" & DateTime.Now.Subtract(ultimaExecucao).ToString & ";OK", False, True)

				If reader.Read() Then
					If Campo1 <> "" Then
						If Not IsDBNull(reader(Campo1)) Then
							Retorno1 = reader(Campo1)
						End If
					End If
					If Campo2 <> "" Then
						If Not IsDBNull(reader(Campo2)) Then
							Retorno2 = reader(Campo2)
						End If
					End If
					If Campo3 <> "" Then
						If Not IsDBNull(reader(Campo3)) Then
							Retorno3 = reader(Campo3)
						End If
					End If
					If Campo4 <> "" Then
						If Not IsDBNull(reader(Campo4)) Then
							Retorno4 = reader(Campo4)
						End If
					End If
					If Campo5 <> "" Then
						If Not IsDBNull(reader(Campo5)) Then
							Retorno5 = reader(Campo5)
						End If
					End If
				End If

				If Not reader.IsClosed Then
					reader.Close()
				End If
				If connString.State = System.Data.ConnectionState.Open Then
					connString.Close()
				End If

			End If
			' This line is reached even when reader.Read() found no row.
			Retorno = True
		Catch Ex As Exception
			' Here KeyBloqueado runs before the ERRO timing line, the reverse of ProcuraCampoBD1.
			' Both steps still run on every failure.
			KeyBloqueado(False)
			If ultimaExecucao <> DateTime.MinValue Then
				GravaLog("Tempo:" & DateTime.Now.Subtract(ultimaExecucao).ToString & ";ERRO", False, True)
			End If
			If TypeOf Ex Is System.Net.WebException Then
				cErro.GravaLogErro(Ex, Me, "Comando: " & Comando, False)
				MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, paf_nome)
			Else
				cErro.GravaLogErro(Ex, Me, "Comando: " & Comando, True)
			End If
		Finally
			' Closes the reader and disposes the connection however the Try ended. Both variables
			' are still Nothing on the web path, so nothing happens there.
			If reader IsNot Nothing AndAlso Not reader.IsClosed Then
				reader.Close()
			End If
			If connString IsNot Nothing Then
				connString.Dispose()
			End If
		End Try
		Return Retorno

	End Function

End Class
End Namespace
