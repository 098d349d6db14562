' Maintenance routines that rewrite rows in a SQL Server database, compress cash-closing text
' files, fill empty configuration tables from a template database, and register printer models
' with their control codes and pictures. Each routine catches its own exceptions, logs them
' through ComCls.cErro.GravaLogErro and returns False rather than throwing. SQL statements are
' timed by a GravaLog call before and after execution. Printer registration runs in a fixed order:
' impressoraAllCadastro empties ImpressorasCodigos. Then for each model, impressoraCadastro calls
' ImpressoraCodigo to write the code row and impressoraFoto to attach the image bytes to that same
' row.
Imports System.Data.SqlClient
Imports System.IO
Imports ClassesSelleRioNet
Partial Public Class Frm_Ajusta_BD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites every [Livros Fiscais] row's [Nº Serie ECF] with its own value as rendered by
    ''' ComCls.C_strCampo, matching rows by Contador. Rows where either column is null are left
    ''' untouched. Returns True only when the whole loop finishes without an exception.
    ''' </summary>
    Private Function ajustaCampoSerieECF(ByVal StringConnL As String) As Boolean
        Dim resp As Boolean = False
        ' Start time of the statement being timed. The catch block reuses it, so the error line
        ' reports the time elapsed since the last statement began.
        Dim daini As Date
        Try
            Dim StringConnection As String
            StringConnection = StringConnL

            Dim scn As New SqlConnection(StringConnection)
            Dim strsql As String = "SELECT [Nº Serie ECF], [Contador] FROM [Livros Fiscais] ORDER BY [Contador]"
            Dim cmd As New SqlCommand(strsql, scn)

            scn.Open()

            GravaLog(strsql, True)
            daini = Now
            Dim reader As SqlDataReader = cmd.ExecuteReader()

            GravaLog("Tempo:" & DateTime.Now.Subtract(daini).ToString & ";OK")

            ' A second connection is needed because scn stays busy serving the open reader, and a
            ' command cannot run on a connection that has an open data reader.
            Dim scn2 As New SqlConnection(StringConnection)

            While reader.Read

                If Not IsDBNull(reader.Item("Nº Serie ECF")) And _
                        Not IsDBNull(reader.Item("Contador")) Then

                    strsql = "UPDATE [Livros Fiscais] "
                    strsql &= "SET [Nº Serie ECF] = " & ComCls.C_strCampo(reader.Item("Nº Serie ECF"))
                    strsql &= " WHERE [Contador] = " & ComCls.C_numCampo(reader.Item("Contador"))

                    Dim cli As New SqlCommand(strsql, scn2)

                    ' CommandBehavior.CloseConnection below closes scn2 whenever readercli is
                    ' closed, so every iteration finds it Closed and must reopen it here.
                    If cli.Connection.State = ConnectionState.Closed Then
                        cli.Connection.Open()
                    End If

                    GravaLog(strsql, True)
                    daini = Now
                    ' The UPDATE is run through ExecuteReader. The returned reader is closed
                    ' immediately, which also closes scn2 for the next row.
                    Dim readercli As SqlDataReader = cli.ExecuteReader(CommandBehavior.CloseConnection)
                    GravaLog("Tempo:" & DateTime.Now.Subtract(daini).ToString & ";OK")

                    readercli.Close()
                    readercli = Nothing
                    cli.Dispose()

                End If
            End While

            If Not reader.IsClosed Then
                reader.Close()
            End If

            ' A State value of 1 is ConnectionState.Open.
            If scn2.State = 1 Then
                scn2.Close()
            End If

            If scn.State = 1 Then
                scn.Close()
            End If

            resp = True
        Catch ex As Exception

            ' resp is still False here, so the caller sees the failure even though the exception
            ' is swallowed.
            GravaLog("Tempo:" & DateTime.Now.Subtract(daini).ToString & ";ERRO")

            ComCls.cErro.GravaLogErro(ex, Me)

        End Try
        Return resp
    End Function

    ''' <summary>
    ''' Zips each LJ*.txt in the closing folder into a same-named .zip in that folder, then deletes
    ''' the text file. For example, LJ0105.txt has its last four characters cut by Mid to give
    ''' LJ0105, which becomes LJ0105.zip. A missing folder counts as success.
    ''' </summary>
    Private Function fileZipCaixa() As Boolean

        Dim resp As Boolean = False
        Try

            Dim pathPrincipal As String = "C:\Ms\SelleRioNet\Dados\Fechamentos\Impressos\"

            Dim Dp As New DirectoryInfo(pathPrincipal)

            If Dp.Exists Then
                For Each Df As FileInfo In Dp.GetFiles("LJ*.txt")

                    'Compacta na hora
                    If Not ZipaArquivo(axZip, pathPrincipal, Mid(Df.Name, 1, Len(Df.Name) - 4) & ".zip", pathPrincipal, Df.Name, zipConfig) Then
                        ' Returning on the first failed zip leaves earlier files already archived
                        ' and deleted, and later files untouched.
                        resp = False
                        Exit Function
                    End If

                    ' Deletion happens only after ZipaArquivo reports success, so a text file is
                    ' removed only once its archive exists.
                    If File.Exists(pathPrincipal & Df.Name) Then
                        File.Delete(pathPrincipal & Df.Name)
                    End If
                Next
            End If
            resp = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try

        Return resp
    End Function

    ''' <summary>
    ''' For each cash closing, identified by Data Caixa, Loja, Nº Caixa, Período and Nº Fechamento,
    ''' the routine reads the sum of negative SANGRIA DINHEIRO entries. Where that sum exists, it
    ''' adjusts the DINHEIRO rows by it and turns the SANGRIA DINHEIRO values positive with ABS.
    ''' </summary>
    Private Function financeiroCorrige(ByVal Conexao As String) As Boolean

        Dim daini As Date
        Dim resp As Boolean = False
        Dim scn As SqlConnection = Nothing
        Dim reader As SqlDataReader = Nothing
        Try
            Dim StringConnection As String
            StringConnection = Conexao

            scn = New SqlConnection(StringConnection)
            Dim strsql As String = "SELECT "
            strsql &= "C.[Data Caixa], C.Loja, C.[Nº Caixa], C.[Período], C.[Nº Fechamento], "
            strsql &= "(SELECT SUM([Valor Total]) "
            strsql &= "FROM Recebimentos "
            strsql &= "WHERE [Data Caixa] = C.[Data Caixa] "
            strsql &= "AND [Nº Caixa] = C.[Nº Caixa] AND [Período] = C.[Período] "
            strsql &= "AND [Nº Fechamento] = C.[Nº Fechamento] AND [Tipo Pagamento] = 'DINHEIRO' "
            strsql &= "AND Loja = C.Loja) 'DINHEIRO', "


            strsql &= "(SELECT SUM([Valor Total]) "
            strsql &= "FROM Recebimentos "
            strsql &= "WHERE [Data Caixa] = C.[Data Caixa] "
            strsql &= "AND [Nº Caixa] = C.[Nº Caixa] AND [Período] = C.[Período] "
            ' Only negative withdrawal rows are summed. After the ABS update turns them positive,
            ' a second run gets a NULL sum for that closing and skips it, so the adjustment is not
            ' applied twice.
            strsql &= "AND [Nº Fechamento] = C.[Nº Fechamento] AND [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND Loja = C.Loja AND [Valor Total] < 0) 'SANGRIA DINHEIRO' "

            strsql &= "FROM Recebimentos C "
            strsql &= "GROUP BY C.[Data Caixa], C.Loja, C.[Nº Caixa], C.[Período], C.[Nº Fechamento] "
            strsql &= "ORDER BY C.[Data Caixa]"

            ' logbd records the query in addition to the GravaLog timing lines.
            logbd(strsql)
            Dim cmd As New SqlCommand(strsql, scn)

            ' A CommandTimeout of 0 removes the time limit. The grouped query runs two correlated
            ' subqueries per closing over the whole table and can be slow.
            cmd.CommandTimeout = 0
            scn.Open()

            GravaLog(strsql, True)
            daini = Now
            reader = cmd.ExecuteReader()

            GravaLog("Tempo:" & DateTime.Now.Subtract(daini).ToString & ";OK")

            ' The updates go through executeQuery rather than scn, which is held by this reader
            ' until the loop ends.
            While reader.Read

                'se existir dados no dinheiro e na sangria, abate
                If Not IsDBNull(reader.Item("SANGRIA DINHEIRO")) And _
                       Not IsDBNull(reader.Item("Data Caixa")) And _
                       Not IsDBNull(reader.Item("Nº Caixa")) And _
                       Not IsDBNull(reader.Item("Período")) And _
                       Not IsDBNull(reader.Item("Loja")) And _
                       Not IsDBNull(reader.Item("Nº Fechamento")) Then

                    strsql = "UPDATE Recebimentos SET "
                    strsql &= "[Valor Total] = [Valor Total] - " & ComCls.C_numCampo(reader.Item("SANGRIA DINHEIRO"))
                    ' In a SQL Server UPDATE, the right-hand side sees pre-update values, so
                    ' [Valor Líquido] gets the old [Valor Total] minus the sum, the same value the
                    ' new [Valor Total] receives.
                    strsql &= ", [Valor Líquido] = [Valor Total] - " & ComCls.C_numCampo(reader.Item("SANGRIA DINHEIRO"))
                    strsql &= " WHERE [Tipo Pagamento] = 'DINHEIRO' AND [Data Caixa] = " & ComCls.C_dateCampo(reader.Item("Data Caixa"))
                    ' These key values are concatenated without quotes, so they must be numeric.
                    ' Only the date goes through C_dateCampo.
                    strsql &= " AND [Nº Caixa] = " & reader.Item("Nº Caixa")
                    strsql &= " AND [Período] = " & reader.Item("Período")
                    strsql &= " AND Loja = " & reader.Item("Loja")
                    strsql &= " AND [Nº Fechamento] = " & reader.Item("Nº Fechamento")
                    ' Returning here leaves the closings already processed updated. The Finally
                    ' block still closes the reader and connection.
                    If Not executeQuery(strsql) Then
                        'ATENCAO!!
                        Return False
                    End If

                    strsql = "UPDATE Recebimentos SET "
                    strsql &= "[Valor Total] = ABS([Valor Total]), [Valor Líquido] = ABS([Valor Líquido]) "
                    strsql &= " WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Data Caixa] = " & ComCls.C_dateCampo(reader.Item("Data Caixa"))
                    strsql &= " AND [Nº Caixa] = " & reader.Item("Nº Caixa")
                    strsql &= " AND [Período] = " & reader.Item("Período")
                    strsql &= " AND Loja = " & reader.Item("Loja")
                    strsql &= " AND [Nº Fechamento] = " & reader.Item("Nº Fechamento")
                    If Not executeQuery(strsql) Then
                        'ATENCAO!!
                        Return False
                    End If
                End If
            End While
            resp = True
        Catch ex As Exception
            GravaLog("Tempo:" & DateTime.Now.Subtract(daini).ToString & ";ERRO")
            ComCls.cErro.GravaLogErro(ex, Me)

        Finally
            ' This runs on success, on exception and on the early Return False inside the loop
            ' alike.
            If reader IsNot Nothing Then reader.Close()
            If scn IsNot Nothing Then scn.Close()
        End Try
        Return resp
    End Function

    ''' <summary>
    ''' Fills table tb in database bd with the rows of the same-named table in the template database
    ''' on the server named by sourceConfig, but only when a read of tb through lcConexao finds it
    ''' empty. A table that already has rows is left alone and counts as success.
    ''' </summary>
    Private Function OriginalConfig(ByVal tb As String, ByVal bd As String) As Boolean
        Dim resp As Boolean = False
        Try
            Dim DataSet As DataSet
            DataSet = New DataSet
            If Not ComCls.RetornaConsulta(DataSet, lcConexao, "SELECT * FROM [" & tb & "]") Then
                Return False
            End If

            If DataSet.Tables(0).Rows.Count = 0 Then 'Se a tabela estiver sem registros 

                ' The same column list cdl is used for both the INSERT target and the SELECT, so
                ' columns are matched by name rather than by position.
                Dim cdl As String = ComCls.PreparaCamposInsert(lcConexao, tb)

                executeQuery("INSERT INTO [" & bd & "].dbo.[" & tb & "] (" & cdl & ") SELECT " & cdl & _
                             " FROM [" & sourceConfig & "].[SELLERIONET ORIGINAL].dbo.[" & tb & "]", False)

                resp = True
            Else
                resp = True
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
        Return resp
    End Function

    ''' <summary>
    ''' Runs OriginalConfig for each configuration table in turn. OriginalConfig catches its own
    ''' exceptions and its result is not checked here, so one failing table does not stop the rest.
    ''' </summary>
    Private Function ajusteConfigs(ByVal bd As String) As Boolean
        Dim resp As Boolean = False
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

            resp = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
        Return resp
    End Function

    ''' <summary>
    ''' Clears ImpressorasCodigos and registers the fixed list of printer models. If the DELETE
    ''' fails, nothing is inserted and False is returned. Failures of individual models do not
    ''' change the result.
    ''' </summary>
    Private Function impressoraAllCadastro(ByVal cn As String) As Boolean
        Dim resp As Boolean = False
        Try
            If ComCls.QueryExecuteBD(cn, "DELETE FROM ImpressorasCodigos") Then
                ' The argument order is Expandido, Normal, CorteParcial, CorteTotal, Foto,
                ' Logotipo. Empty strings mean the model has no such code, and only BEMATECH 4000
                ' TH gets a Logotipo sequence.
                impressoraCadastro(cn, "EPSON TM200", Chr(27) & Chr(33) & Chr(33), Chr(27) & Chr(33) & Chr(1), "", "", "C:\Ms\SelleRioNet\imagens\Impressoras\EpsonTM200.jpg", "")
                impressoraCadastro(cn, "CITIZEN 270", Chr(27) & Chr(33) & Chr(32), Chr(27) & Chr(33) & Chr(1), "", "", "C:\Ms\SelleRioNet\imagens\Impressoras\CBM270.jpg", "")
                impressoraCadastro(cn, "MECAF 402", Chr(27) & Chr(65), Chr(27) & Chr(66), Chr(16), Chr(17), "C:\Ms\SelleRioNet\imagens\Impressoras\MecafIM402.jpg", "")
                impressoraCadastro(cn, "EPSON TM88", Chr(27) & Chr(33) & Chr(32), Chr(27) & Chr(33) & Chr(2), Chr(27) & Chr(105), Chr(27) & Chr(109), "C:\Ms\SelleRioNet\imagens\Impressoras\EpsonTM88.jpg", "")
                impressoraCadastro(cn, "BEMATECH", Chr(27) & Chr(87) & Chr(49), Chr(27) & Chr(87) & Chr(48), Chr(27) & Chr(109), Chr(27) & Chr(105), "C:\Ms\SelleRioNet\imagens\Impressoras\Bematech.jpg", "")
                impressoraCadastro(cn, "BEMATECH 2000 TH", Chr(27) & Chr(87) & Chr(49), Chr(27) & Chr(87) & Chr(48), Chr(27) & Chr(109), Chr(27) & Chr(105), "C:\Ms\SelleRioNet\imagens\Impressoras\bematech200th.jpg", "")
                impressoraCadastro(cn, "BEMATECH 4000 TH", Chr(27) & Chr(87) & Chr(49), Chr(27) & Chr(87) & Chr(48), Chr(27) & Chr(109), Chr(27) & Chr(105), "C:\Ms\SelleRioNet\imagens\Impressoras\bematech4000th.jpg", Chr(28) & Chr(112) & Chr(1) & Chr(0))
                impressoraCadastro(cn, "ELGIN WIND", Chr(27) & Chr(87) & Chr(49), Chr(27) & Chr(87) & Chr(48), Chr(27) & Chr(109), Chr(27) & Chr(105), "C:\Ms\SelleRioNet\imagens\Impressoras\ElginWind.jpg", "")

                impressoraCadastro(cn, "DARUMA FS300", Chr(14), Chr(20), "", "", "C:\Ms\SelleRioNet\imagens\Impressoras\Daruma300.jpg", "")
                impressoraCadastro(cn, "DARUMA DS600", Chr(14), Chr(20), Chr(27) & Chr(109), Chr(27) & Chr(109), "C:\Ms\SelleRioNet\imagens\Impressoras\Daruma600.jpg", "")
                impressoraCadastro(cn, "MECAF MATRICIAL", Chr(27) & Chr(87) & Chr(49), Chr(27) & Chr(87) & Chr(48), "", "", "C:\Ms\SelleRioNet\imagens\Impressoras\MecafMatricial.jpg", "")
                impressoraCadastro(cn, "MECAF 423", Chr(27) & Chr(87) & Chr(49), Chr(27) & Chr(87) & Chr(48), Chr(27) & Chr(119), Chr(27) & Chr(105), "C:\Ms\SelleRioNet\imagens\Impressoras\MecafIM423.jpg", "")

                impressoraCadastro(cn, "ELGIN THEA", Chr(27) & Chr(33) & Chr(32), Chr(27) & Chr(33) & Chr(1), "", "", _
                                  "C:\Ms\SelleRioNet\imagens\Impressoras\thea.jpg", "")

                resp = True
            Else
                Return False
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
        Return resp
    End Function

    ''' <summary>
    ''' Writes one model's codes and then its picture. CorteTotal is passed ahead of CorteParcial
    ''' because ImpressoraCodigo declares them in that order, the reverse of this method's own
    ''' parameters. An empty Foto skips the picture, and a failed picture upload does not change the
    ''' result.
    ''' </summary>
    Private Function impressoraCadastro(ByVal cn As String, ByVal Modelo As String, ByVal Expandido As String, ByVal Normal As String, ByVal CorteParcial As String, ByVal CorteTotal As String, ByVal Foto As String, ByVal Logotipo As String) As Boolean
        Dim resp As Boolean = False
        Try
            If Not ImpressoraCodigo(cn, Modelo, Expandido, Normal, CorteTotal, CorteParcial, Logotipo) Then
                Return False
            End If
            If Foto <> "" Then
                impressoraFoto(cn, Foto, Modelo)
            End If
            resp = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try

        Return resp
    End Function

    Public Function ImpressoraCodigo(ByVal cn As String, ByVal Modelo As String, ByVal Expandido As String, ByVal Normal As String, ByVal CorteTotal As String, ByVal CorteParcial As String, _
                                ByVal Logotipo As String) As Boolean

        Dim resp As Boolean = False
        Try

            ' Deleting the model first makes the INSERT replace any existing row, so each model
            ' ends up with one row even when this is called outside impressoraAllCadastro.
            If Not ComCls.QueryExecuteBD(cn, "DELETE FROM ImpressorasCodigos WHERE [Modelo Impressora] = '" & Replace(Modelo, "'", "''") & "'") Then
                Return False
            End If

            ' Single quotes are doubled so the values stay valid SQL literals. For example,
            ' O'Brien is written as 'O''Brien'.
            If Not ComCls.QueryExecuteBD(cn, _
                                         "INSERT INTO [ImpressorasCodigos] ([Modelo Impressora],Expandido,Normal,[Corte Total],[Corte Parcial],[Logotipo])" & _
                                         " Values ('" & Replace(Modelo, "'", "''") & "','" & Replace(Expandido, "'", "''") & "','" & Replace(Normal, "'", "''") & "','" & _
                                         Replace(CorteTotal, "'", "''") & "','" & Replace(CorteParcial, "'", "''") & "','" & Replace(Logotipo, "'", "''") & "')") Then
                Return False
            End If

            resp = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
        Return resp
    End Function

    ''' <summary>
    ''' Loads the whole image file and stores it in the Foto column of the row whose [Modelo
    ''' Impressora] equals CodigoImpressora. The row must already exist, since an UPDATE that
    ''' matches nothing still ends with resp True.
    ''' </summary>
    Public Function impressoraFoto(ByVal Conexao As String, ByVal CaminhoImagem As String, ByVal CodigoImpressora As String) As Boolean

        Dim resp As Boolean = False
        Dim dataini As DateTime
        Dim FilePhysc As FileStream = Nothing
        Dim BytesHTM As BinaryReader = Nothing
        Dim conn2 As SqlConnection = Nothing
        Try

            FilePhysc = New FileStream(CaminhoImagem, FileMode.Open, FileAccess.Read, FileShare.Read)
            BytesHTM = New BinaryReader(FilePhysc)

            conn2 = New SqlConnection(Conexao)
            Dim strsql As String = "Update ImpressorasCodigos set Foto=@Foto Where [Modelo Impressora]=@Modelo"
            Dim Command As New SqlCommand(strsql, conn2)

            Dim _a As Byte()
            ' VB array bounds name the last index, so Length - 1 yields exactly Length elements.
            ' For example, a 2048-byte file gives indices 0 to 2047.
            _a = New Byte(FilePhysc.Length - 1) {}

            FilePhysc.Read(_a, 0, FilePhysc.Length)

            Command.Parameters.Add("@Modelo", SqlDbType.VarChar, 255).Value = CodigoImpressora
            ' The parameter size is set to the file length so the binary value is sent at its full
            ' size.
            Command.Parameters.Add("@Foto", SqlDbType.Binary, FilePhysc.Length).Value = _a

            Command.Connection.Open()
            GravaLog(strsql, True)
            dataini = Now
            Command.ExecuteNonQuery()
            GravaLog("Tempo:" & DateTime.Now.Subtract(dataini).ToString & ";OK")
            Command.Connection.Close()


            resp = True
        Catch ex As Exception
            GravaLog("Tempo:" & DateTime.Now.Subtract(dataini).ToString & ";ERRO")
            ComCls.cErro.GravaLogErro(ex, Me)
        Finally
            ' The file and connection are released here whether the update succeeded or threw.
            If BytesHTM IsNot Nothing Then BytesHTM.Close()
            If FilePhysc IsNot Nothing Then FilePhysc.Close()
            If conn2 IsNot Nothing Then conn2.Close()
        End Try
        Return resp
    End Function

End Class
