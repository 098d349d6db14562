' Runs database adjustment steps: it rewrites the ECF serial column of [Livros Fiscais], moves
' cash-withdrawal sums into cash receipts, refills empty configuration tables from a reference
' database, and rebuilds the printer code table with control sequences and pictures. Each step
' takes a connection string or database name and logs each SQL statement, then its elapsed time,
' through GravaLog. Errors go to ComCls.cErro.GravaLogErro, and every function here then falls
' through to VB's default return value, False. impressoraAllCadastro drives impressoraCadastro,
' which calls ImpressoraCodigo and then impressoraFoto. ajusteConfigs drives OriginalConfig once
' per table.
Imports System.IO

Imports ClassesMisterChefNet
Imports Util.Conversoes
Imports ClassesMisterChefNet.BancoDados.Util


Partial Public Class claScriptVersaoAntigo

#Region "Variáveis Privadas"

#End Region

#Region "Métodos Privados"

#Region "Preparação"

    ''' <summary>
    ''' Rewrites every non-null [Nº Serie ECF] value with the text produced by
    ''' Converters.C_strCampo, keyed by [Contador]. It returns True only when the whole table has
    ''' been walked without an exception.
    ''' </summary>
    Private Function ajustaCampoSerieECF(ByVal StringConnL As String) As Boolean
        Dim strSql As String
        Dim sConsulta As SqlClient.SqlConnection
        Dim sConsultaU As SqlClient.SqlConnection
        Dim sComandoS As SqlClient.SqlCommand
        Dim sComandoU As SqlClient.SqlCommand
        Dim sComandoS1 As SqlClient.SqlDataReader
        Dim sComandoU1 As SqlClient.SqlDataReader
        Dim timerLog As DateTime
        Try
            sConsulta = New SqlClient.SqlConnection(StringConnL)
            ' Ordering by [Contador] makes the rows update in key order, which keeps the log
            ' readable.
            strSql = "SELECT [Nº Serie ECF], [Contador] FROM [Livros Fiscais] ORDER BY [Contador]"
            sComandoS = New SqlClient.SqlCommand(strSql, sConsulta)
            sConsulta.Open()
            GravaLog(strSql, True, False)
            timerLog = Now
            sComandoS1 = sComandoS.ExecuteReader
            GravaLog("Tempo:" + Now.Subtract(timerLog).ToString + ";OK", False, True)

            ' A second connection is needed because sConsulta stays busy with the open reader
            ' until the loop ends, and a connection with an open SqlDataReader cannot run another
            ' command.
            sConsultaU = New SqlClient.SqlConnection(StringConnL)
            Do While sComandoS1.Read
                ' Rows with a null serial or key are skipped, because CStr on DBNull would throw
                ' and end the whole step.
                If Not IsDBNull(sComandoS1("Nº Serie ECF")) And Not IsDBNull(sComandoS1("Contador")) Then
                    strSql = "UPDATE [Livros Fiscais] SET [Nº Serie ECF] = " & Converters.C_strCampo(CStr(sComandoS1("Nº Serie ECF")), False, 1, False) & " WHERE [Contador] = " & Converters.C_numCampo(CStr(sComandoS1("Contador")), False)
                    sComandoU = New SqlClient.SqlCommand(strSql, sConsultaU)
                    If sComandoU.Connection.State = ConnectionState.Closed Then sComandoU.Connection.Open()
                    GravaLog(strSql, True, False)
                    timerLog = Now
                    ' The UPDATE runs through ExecuteReader, so its reader must be closed before
                    ' the next row's command can reuse sConsultaU.
                    sComandoU1 = sComandoU.ExecuteReader(CommandBehavior.KeyInfo)
                    GravaLog("Tempo:" + Now.Subtract(timerLog).ToString + ";OK", False, True)
                    sComandoU1.Close()
                    sComandoU1 = Nothing
                    sComandoU.Dispose()
                End If
            Loop
            ' The reader is closed before its connection, and the update connection is closed only
            ' if at least one row opened it.
            If Not sComandoS1.IsClosed = True Then sComandoS1.Close()
            If sConsultaU.State = ConnectionState.Open Then sConsultaU.Close()
            If sConsulta.State = ConnectionState.Open Then sConsulta.Close()
            Return True
        Catch ex As Exception
            GravaLog("Tempo:" + Now.Subtract(timerLog).ToString + ";ERRO", False, True)
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function


    ''' <summary>
    ''' Finds each cash closing where cash withdrawals ([Tipo Pagamento] 'SANGRIA DINHEIRO') were
    ''' stored as negative amounts. It adds their sum back into that closing's cash rows and then
    ''' stores the withdrawals as positive values.
    ''' </summary>
    Private Function financeiroCorrige(ByVal Conexao As String) As Boolean
        Dim timerLog As DateTime
        Dim cn As SqlClient.SqlConnection = Nothing
        Dim reader As SqlClient.SqlDataReader = Nothing
        Try
            cn = New SqlClient.SqlConnection(Conexao)
            Dim strSql As String = "SELECT "
            strSql &= "C.[Data Caixa], C.Loja, C.[Nº Caixa], C.[Período], C.[Nº Fechamento], "
            ' The outer query groups Recebimentos by date, store, register, period and closing.
            ' Each group gets two correlated sums, cash receipts and negative withdrawals. A SUM
            ' over no rows is NULL, which the loop relies on.
            strSql &= "(SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa] AND [Nº Caixa] = C.[Nº Caixa] AND [Período] = C.[Período] AND [Nº Fechamento] = C.[Nº Fechamento] AND [Tipo Pagamento] = 'DINHEIRO' AND Loja = C.Loja) 'DINHEIRO', "
            strSql &= "(SELECT SUM([Valor Total]) FROM Recebimentos WHERE [Data Caixa] = C.[Data Caixa] AND [Nº Caixa] = C.[Nº Caixa] AND [Período] = C.[Período] AND [Nº Fechamento] = C.[Nº Fechamento] AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND Loja = C.Loja AND [Valor Total] < 0) 'SANGRIA DINHEIRO' "
            strSql &= "FROM Recebimentos C "
            strSql &= "GROUP BY C.[Data Caixa], C.Loja, C.[Nº Caixa], C.[Período], C.[Nº Fechamento] "
            strSql &= "ORDER BY C.[Data Caixa]"
            logbd(strSql, False)

            Dim cmd As New SqlClient.SqlCommand(strSql, cn)
            ' A timeout of zero lets the grouped query run with no time limit on large tables.
            cmd.CommandTimeout = 0
            cn.Open()
            GravaLog(strSql, True, False)
            timerLog = Now
            reader = cmd.ExecuteReader()
            GravaLog("Tempo:" + Now.Subtract(timerLog).ToString + ";OK", False, True)

            Do While reader.Read
                ' A null "SANGRIA DINHEIRO" means the group has no negative withdrawal, so nothing
                ' is changed for it. Once a run has made those rows positive, a later run skips
                ' the same group.
                If (Not IsDBNull(reader.Item("SANGRIA DINHEIRO"))) And _
                    (Not IsDBNull(reader.Item("Data Caixa"))) And _
                    (Not IsDBNull(reader.Item("Nº Caixa"))) And _
                    (Not IsDBNull(reader.Item("Período"))) And _
                    (Not IsDBNull(reader.Item("Loja"))) And _
                    (Not IsDBNull(reader.Item("Nº Fechamento"))) Then

                    strSql = "UPDATE Recebimentos SET "
                    ' The withdrawal sum is negative, so subtracting it raises each cash row. For
                    ' a row of 100 and a sum of -30, [Valor Total] becomes 130. [Valor Líquido] is
                    ' also 130, because SQL Server reads [Valor Total] on the right side before
                    ' the update.
                    strSql &= "[Valor Total] = [Valor Total] - " & Converters.C_numCampo(CStr(reader.Item("SANGRIA DINHEIRO")), False) & ", [Valor Líquido] = [Valor Total] - " & Converters.C_numCampo(CStr(reader.Item("SANGRIA DINHEIRO")), False)
                    strSql += " WHERE [Tipo Pagamento] = 'DINHEIRO'" _
                        & " AND [Data Caixa] = " & Converters.C_dateCampo(CStr(reader.Item("Data Caixa"))) _
                        & " AND [Nº Caixa] = " & reader.Item("Nº Caixa") _
                        & " AND [Período] = " & reader.Item("Período") _
                        & " AND Loja = " & reader.Item("Loja") _
                        & " AND [Nº Fechamento] = " & reader.Item("Nº Fechamento")
                    ' The first failed statement stops the whole step with False. Groups already
                    ' processed stay changed.
                    If Not executeQuery(strSql, False) Then Return False

                    strSql = "UPDATE Recebimentos SET "
                    ' This runs after the cash update, so the sum used above still came from the
                    ' negative values.
                    strSql &= "[Valor Total] = ABS([Valor Total]), [Valor Líquido] = ABS([Valor Líquido]) "
                    strSql += " WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO'" _
                        & " AND [Data Caixa] = " & Converters.C_dateCampo(CStr(reader.Item("Data Caixa"))) _
                        & " AND [Nº Caixa] = " & reader.Item("Nº Caixa") _
                        & " AND [Período] = " & reader.Item("Período") _
                        & " AND Loja = " & reader.Item("Loja") _
                        & " AND [Nº Fechamento] = " & reader.Item("Nº Fechamento")
                    If Not executeQuery(strSql, False) Then Return False
                End If
            Loop
            Return True
        Catch ex As Exception
            GravaLog("Tempo:" + Now.Subtract(timerLog).ToString + ";ERRO", False, True)
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' The Finally block closes the reader and connection on success, on an early False
            ' return and after an exception.
            If reader IsNot Nothing Then reader.Close()
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Function


#End Region

    ''' <summary>
    ''' When table tb is empty in the lcConexao database, copies all rows of the same table from the
    ''' reference database on server sourceConfig into [bd].dbo.[tb]. It uses the four-part name
    ''' server.database.dbo.table. The copy's result is not checked: True means only that tb could
    ''' be read. A table that already has rows is left as it is.
    ''' </summary>
    Private Function OriginalConfig(ByVal tb As String, ByVal bd As String) As Boolean
        Try
            Dim retorno As New DataSet
            If Not ComCls.RetornaConsulta(retorno, lcConexao, "SELECT * FROM [" & tb & "]", False, True) Then
                Return False
            Else
                If retorno.Tables(0).Rows.Count = 0 Then
                    ' The column list is built from tb and used on both sides of INSERT ...
                    ' SELECT, so columns match by name and order.
                    Dim cps As String = ComCls.PreparaCamposInsert(lcConexao, tb, False, False)
                    executeQuery("INSERT INTO [" & bd & "].dbo.[" & tb & "] (" & cps & ") SELECT " & cps & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[" & tb & "]", False)
                End If
                Return True
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Refills 19 configuration tables. Each OriginalConfig result is ignored, so one failing table
    ''' does not stop the rest, and the step returns True unless something outside those calls
    ''' throws.
    ''' </summary>
    Private Function ajusteConfigs(ByVal bd As String) As Boolean
        Try
            OriginalConfig("Configurações Balcão", bd)
            OriginalConfig("Configurações Boqueta", bd)
            OriginalConfig("Configurações Cartão", bd)
            OriginalConfig("Configurações Compras", bd)
            OriginalConfig("Configurações Conta", bd)
            OriginalConfig("Configurações Controles", bd)
            OriginalConfig("Configurações Entrega", bd)
            OriginalConfig("Configurações Fechamento Caixa", bd)
            OriginalConfig("Configurações Financeiro", bd)
            OriginalConfig("Configurações Geral", bd)
            OriginalConfig("Configurações Multilojas", bd)
            OriginalConfig("Configurações Periféricos", bd)
            OriginalConfig("Configurações Rede", bd)
            OriginalConfig("Configurações Vendas", bd)
            OriginalConfig("G-ECF Configurações", bd)
            OriginalConfig("Configurações Monitor", bd)
            OriginalConfig("Mega_b", bd)
            OriginalConfig("TSNCLJA0", bd)
            OriginalConfig("NFe", bd)
            Return True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

#End Region

#Region "Cadastro de Impressora"

    ''' <summary>
    ''' Empties ImpressorasCodigos and registers 14 printer models with their control sequences,
    ''' picture files and, for two models, a logo sequence. If the delete fails nothing is
    ''' registered and False comes back. Results for each model are not checked.
    ''' </summary>
    Private Function impressoraAllCadastro(ByVal cn As String) As Boolean
        Try
            If DBUtil.QueryExecuteBD(cn, "DELETE FROM ImpressorasCodigos", False, True, False) Then
                impressoraCadastro(cn, "EPSON TM200", Chr(27) + "!" + Chr(33), Chr(27) + "!" + Chr(1), "", "", "C:\Ms\MisterChefNet\imagens\Impressoras\EpsonTM200.jpg", "")
                impressoraCadastro(cn, "CITIZEN 270", Chr(27) + "!" + Chr(32), Chr(27) + "!" + Chr(1), "", "", "C:\Ms\MisterChefNet\imagens\Impressoras\CBM270.jpg", "")
                impressoraCadastro(cn, "MECAF 402", Chr(27) + "A", Chr(27) + "B", Chr(16), Chr(17), "C:\Ms\MisterChefNet\imagens\Impressoras\MecafIM402.jpg", "")
                impressoraCadastro(cn, "EPSON TM88", Chr(27) + "!" + Chr(32), Chr(27) + "!" + Chr(2), Chr(27) + "i", Chr(27) + "m", "C:\Ms\MisterChefNet\imagens\Impressoras\EpsonTM88.jpg", "")
                impressoraCadastro(cn, "BEMATECH", Chr(27) + "W" + Chr(49), Chr(27) + "W" + Chr(48), Chr(27) + "m", Chr(27) + "i", "C:\Ms\MisterChefNet\imagens\Impressoras\Bematech.jpg", "")
                impressoraCadastro(cn, "BEMATECH 2000 TH", Chr(27) + "W" + Chr(49), Chr(27) + "W" + Chr(48), Chr(27) + "m", Chr(27) + "i", "C:\Ms\MisterChefNet\imagens\Impressoras\bematech200th.jpg", "")
                impressoraCadastro(cn, "BEMATECH 4000 TH", Chr(27) + "W" + Chr(49), Chr(27) + "W" + Chr(48), Chr(27) + "m", Chr(27) + "i", "C:\Ms\MisterChefNet\imagens\Impressoras\bematech4000th.jpg", Chr(28) + "p" + Chr(1) + Chr(0))
                impressoraCadastro(cn, "BEMATECH 4200 TH", Chr(27) + "W" + Chr(49), Chr(27) + "W" + Chr(48), Chr(27) + "m", Chr(27) + "i", "C:\Ms\MisterChefNet\imagens\Impressoras\bematech4200th.jpg", Chr(28) + "p" + Chr(1) + Chr(0))
                impressoraCadastro(cn, "ELGIN WIND", Chr(27) + "W" + Chr(49), Chr(27) + "W" + Chr(48), Chr(27) + "m", Chr(27) + "i", "C:\Ms\MisterChefNet\imagens\Impressoras\ElginWind.jpg", "")
                impressoraCadastro(cn, "DARUMA FS300", Chr(14), Chr(20), "", "", "C:\Ms\MisterChefNet\imagens\Impressoras\Daruma300.jpg", "")
                impressoraCadastro(cn, "DARUMA DS600", Chr(14), Chr(20), Chr(27) + "m", Chr(27) + "m", "C:\Ms\MisterChefNet\imagens\Impressoras\Daruma600.jpg", "")
                impressoraCadastro(cn, "MECAF MATRICIAL", Chr(27) + "W" + Chr(49), Chr(27) + "W" + Chr(48), "", "", "C:\Ms\MisterChefNet\imagens\Impressoras\MecafMatricial.jpg", "")
                impressoraCadastro(cn, "MECAF 423", Chr(27) + "W" + Chr(49), Chr(27) + "W" + Chr(48), Chr(27) + "w", Chr(27) + "i", "C:\Ms\MisterChefNet\imagens\Impressoras\MecafIM423.jpg", "")
                impressoraCadastro(cn, "ELGIN THEA", Chr(27) + "!" + Chr(32), Chr(27) + "!" + Chr(1), "", "", "C:\Ms\MisterChefNet\imagens\Impressoras\thea.jpg", "")
                Return True
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' The return value reflects only the code row. The picture is loaded when a path is given, and
    ''' a failed picture load does not change the result.
    ''' </summary>
    Private Function impressoraCadastro(ByVal cn As String, ByVal Modelo As String, ByVal Expandido As String, ByVal Normal As String, ByVal CorteParcial As String, ByVal CorteTotal As String, ByVal Foto As String, ByVal Logotipo As String) As Boolean
        Try
            ' The cut parameters are passed by name. ImpressoraCodigo takes CorteTotal before
            ' CorteParcial, the opposite of this method's order.
            If ImpressoraCodigo(cn, Modelo, Expandido, Normal, CorteTotal, CorteParcial, Logotipo) Then
                If Foto <> "" Then impressoraFoto(cn, Foto, Modelo)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Deletes any row for the model and inserts it again, so a model appears once however often it
    ''' is registered. Single quotes are doubled in every value so it stays inside its SQL string
    ''' literal.
    ''' </summary>
    Public Function ImpressoraCodigo(ByVal cn As String, ByVal Modelo As String, ByVal Expandido As String, ByVal Normal As String, ByVal CorteTotal As String, ByVal CorteParcial As String, ByVal Logotipo As String) As Boolean
        Try
            If Not DBUtil.QueryExecuteBD(cn, "DELETE FROM ImpressorasCodigos WHERE [Modelo Impressora] = '" & Replace(Modelo, "'", "''") & "'", False, True, False) Then Return False
            If Not DBUtil.QueryExecuteBD(cn, "INSERT INTO [ImpressorasCodigos] ([Modelo Impressora],Expandido,Normal,[Corte Total],[Corte Parcial],[Logotipo]) Values ('" & Replace(Modelo, "'", "''") & "','" & Replace(Expandido, "'", "''") & "','" & Replace(Normal, "'", "''") & "','" & Replace(CorteTotal, "'", "''") & "','" & Replace(CorteParcial, "'", "''") & "','" & Replace(Logotipo, "'", "''") & "')", False, True, False) Then Return False
            Return True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole image file into the Foto column of the row whose [Modelo Impressora] equals
    ''' CodigoImpressora. If no row matches, nothing changes and it still returns True. A missing
    ''' file throws on open, so the result is False.
    ''' </summary>
    Public Function impressoraFoto(ByVal Conexao As String, ByVal CaminhoImagem As String, ByVal CodigoImpressora As String) As Boolean
        Dim timerLog As DateTime
        Dim lFile As FileStream = Nothing
        Dim lReader As StreamReader = Nothing
        Dim cn As SqlClient.SqlConnection = Nothing
        Try
            lFile = New FileStream(CaminhoImagem, FileMode.Open, FileAccess.Read, FileShare.Read)
            lReader = New StreamReader(lFile)
            cn = New SqlClient.SqlConnection(Conexao)
            Dim sqlFoto As String = "Update ImpressorasCodigos set Foto=@Foto Where [Modelo Impressora]=@Modelo"
            Dim cmd As New SqlClient.SqlCommand(sqlFoto, cn)
            ' The VB array bound is Length - 1, so a 2048-byte file gets fotoArray(2047), which
            ' holds exactly 2048 bytes. A file too large for Integer makes CInt throw, and the
            ' function returns False.
            Dim fotoArray(CInt(lFile.Length - 1)) As Byte
            lFile.Read(fotoArray, 0, CInt(lFile.Length))
            cmd.Parameters.Add("@Modelo", SqlDbType.VarChar, 255).Value = CodigoImpressora
            ' The Binary parameter size is the file length, so the full array is sent.
            cmd.Parameters.Add("@Foto", SqlDbType.Binary, CInt(lFile.Length)).Value = fotoArray
            cmd.Connection.Open()
            GravaLog(sqlFoto, True, False)
            timerLog = Now
            cmd.ExecuteNonQuery()
            GravaLog("Tempo:" + Now.Subtract(timerLog).ToString + ";OK", False, True)
            cmd.Connection.Close()
            Return True
        Catch ex As Exception
            GravaLog("Tempo:" + Now.Subtract(timerLog).ToString + ";ERRO", False, True)
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' The file, its reader and the connection are released here whether the update
            ' succeeded or threw.
            If lReader IsNot Nothing Then lReader.Close()
            If lFile IsNot Nothing Then lFile.Close()
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Function

#End Region

End Class
