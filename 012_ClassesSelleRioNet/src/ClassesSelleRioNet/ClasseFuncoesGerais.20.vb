' Copies table rows between SQL Server databases and the linked source named by arqMDB by building
' INSERT, UPDATE and DELETE text and running it through DBUtil.QueryExecuteBD and related helpers.
' importaClientes pushes a local client table to the main server: it refreshes local rows from
' matching server rows, deletes those server rows, inserts every local row and then empties the
' local table. GravaRegistrosNoMDB copies one table in the direction chosen by EmACC, filtered by
' till and closing numbers, then flags the copied rows or records the till as received. Both
' methods start from a helper-built column list used on both sides of INSERT ... SELECT, and
' return False on any early exit.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Management
Imports System.Security.Cryptography
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    Public Function importaClientes(ByVal TableName As String, ByVal arqMDB As String, ByVal StringConnL As String, ByVal StringConnR As String, ByVal TableNameL As String, Optional ByVal tratarErro As Boolean = True) As Boolean
        Dim varStr As String
        Dim varstrInsert As String
        ' Starting at False means every Exit Function below reports failure, and only a successful
        ' final DELETE sets True.
        importaClientes = False
        Try
            ' The column list comes from the local table's schema and is reused unchanged for both
            ' the INSERT target and the SELECT source.
            varstrInsert = PreparaCamposInsert(StringConnL, TableNameL, False, False)
            Dim SqlConn As New SqlConnection(StringConnL)
            Dim SqlCmd As New SqlCommand("SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = @TableName", SqlConn)
            ' A null TableNameL is passed as an empty string, which matches no schema rows and
            ' leaves the SET clause empty.
            SqlCmd.Parameters.AddWithValue("@TableName", If(TableNameL, ""))
            SqlConn.Open()
            Dim SqlReader As SqlDataReader = SqlCmd.ExecuteReader
            While SqlReader.Read
                ' UCase makes the match case-insensitive, so "Código Cliente" in the schema hits
                ' "CÓDIGO CLIENTE"; the listed columns (keys and client data) are never
                ' overwritten from the server copy.
                Select Case UCase(SqlReader.Item("COLUMN_NAME"))
                    Case "CÓDIGO CLIENTE", "LOJA", "CONTADOR", "NOME CLIENTE", "ENDEREÇO", "CIDADE", "ESTADO", "CEP", "BAIRRO", "DDD", "TELEFONE", "FAX", "E-MAIL", "RG", "CPF", "DATA NASCIMENTO", "TIPO", "HOMEM", "TEXTO SUGESTÃO"
                    Case Else
                        ' Each remaining column appends text such as ", [Limite] = C.[Limite]", so
                        ' the string always carries one leading comma.
                        varStr = varStr + ", [" & SqlReader.Item("COLUMN_NAME") & "] = C.[" & SqlReader.Item("COLUMN_NAME") & "]"
                End Select
            End While
            If Not SqlReader.IsClosed() Then SqlReader.Close()
            If SqlConn.State = ConnectionState.Open Then SqlConn.Close()

            ' Mid from position 2 drops that leading comma: ", [A] = C.[A], [B] = C.[B]" becomes "
            ' [A] = C.[A], [B] = C.[B]".
            If Trim(varStr) <> "" Then varStr = Mid(varStr, 2, Len(varStr))
            ' Local rows whose Código Cliente and Loja match a server row take the server's values
            ' for every non-excluded column, so the reinserted row keeps server data there and
            ' local data only in the excluded columns.
            If Not DBUtil.QueryExecuteBD(StringConnL, "UPDATE [" & TableNameL & "] SET " & varStr & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[" & TableName & "] C INNER JOIN [" & TableNameL & "] L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja] = L.[Loja]", False, tratarErro, Not tratarErro) Then Exit Function
            ' Deleting the matching server rows must follow the update above, which reads them,
            ' and precede the INSERT so no key is inserted twice.
            If Not DBUtil.QueryExecuteBD(StringConnR, "DELETE FROM [" & TableName & "] FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[" & TableName & "] C INNER JOIN [" & TableNameL & "] L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja] = L.[Loja]", False, tratarErro, Not tratarErro) Then Exit Function
            ' The table name here is fixed and does not follow TableNameL.
            If Not DBUtil.QueryExecuteBD(StringConnL, "UPDATE [Clientes Local] SET [Novo] = 1", False, tratarErro, Not tratarErro) Then Exit Function
            ' Every local row is copied to the server table through fully qualified linked names
            ' taken from Config.
            If Not DBUtil.QueryExecuteBD(StringConnL, "INSERT INTO [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[" & TableName & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableNameL & "]", False, tratarErro, Not tratarErro) Then Exit Function
            ' The local table is emptied only after the insert succeeded; the method's result is
            ' the outcome of this DELETE.
            If DBUtil.QueryExecuteBD(StringConnL, "DELETE FROM [" & TableNameL & "]", False, tratarErro, Not tratarErro) Then importaClientes = True Else importaClientes = False
        Catch x As Exception
            ' With tratarErro the error is logged and shown and False is returned; otherwise it
            ' propagates to the caller.
            If tratarErro Then
                cErro.GravaLogErro(x, Me, "", False)
                MsgBox(x.Message)
            Else
                Throw x
            End If
        End Try
    End Function

    ''' <summary>
    ''' EmACC True sends rows from SQL Server into the arqMDB table; EmACC False pulls rows from it
    ''' into the local server.
    ''' </summary>
    Public Function GravaRegistrosNoMDB(ByVal NumeroFechamento As String, ByVal TableDestino As String, ByVal TableLocal As String, ByVal arqMDB As String, ByVal EmACC As Boolean, ByVal CxNumero As String, ByVal ConnL As String, ByVal ConnR As String, ByVal CxUnificado As String) As Boolean
        Dim varstrInsert As String
        Dim strInsertMDB As String
        GravaRegistrosNoMDB = False

        Try
            If EmACC Then
                varstrInsert = PreparaCamposInsert(ConnL, TableLocal, False, False)
            Else
                ' When reading from the MDB side the column list comes from the MDB table itself.
                varstrInsert = PreparaCamposInsertAccess(arqMDB, TableLocal)

                ' A missing MDB table counts as nothing to import and returns True.
                If varstrInsert = "não encontrou a tabela" Then
                    GravaRegistrosNoMDB = True
                    Exit Function
                End If

            End If

            If EmACC Then
                ' The INI value, defaulting to the text shown, is used only by the two ECF log
                ' cases as a lower bound on Data Movimento.
                Dim strCampoIni As String = CampoRetornoINI("Caixa", "Envia Pendencias Tabelas ECF", "01/01/2014", "C:\ms\sellerionet\sellerionet.ini")
                ' Each case picks the source server (local or main) and the filter; tables not
                ' listed are filtered by closing number only.
                Select Case TableLocal
                    Case "INVETARIO_SPED"
                        strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableLocal & "] WHERE [Nº Caixa] =" & Util.Conversoes.Converters.crtNumero(CxNumero) & " AND [Nº Fechamento]=" & Util.Conversoes.Converters.crtNumero(NumeroFechamento)
                    Case "NF_REFERENCIADA", "Transferencia Estoques"
                        strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[" & TableLocal & "] WHERE [Nº Caixa] =" & Util.Conversoes.Converters.crtNumero(CxNumero) & " AND [Nº Fechamento]=" & Util.Conversoes.Converters.crtNumero(NumeroFechamento)
                    Case "ECF Item Log Local"
                        ' The date bound applies only when the INI value parses as a date;
                        ' otherwise all rows for the till are sent.
                        If (Not String.IsNullOrWhiteSpace(strCampoIni) And IsDate(strCampoIni)) Then
                            strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableLocal & "] WHERE [Nº Caixa] =" & Util.Conversoes.Converters.crtNumero(CxNumero) & " AND [Data Movimento] > " & Util.Data.banco(strCampoIni, False)
                        Else
                            strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableLocal & "] WHERE [Nº Caixa] =" & Util.Conversoes.Converters.crtNumero(CxNumero)
                        End If

                    Case "ECF Log Local"
                        If (Not String.IsNullOrWhiteSpace(strCampoIni) And IsDate(strCampoIni)) Then
                            strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableLocal & "] WHERE [Nº Caixa] =" & Util.Conversoes.Converters.crtNumero(CxNumero) & " AND [Data Movimento] > " & Util.Data.banco(strCampoIni, False)
                        Else
                            strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableLocal & "] WHERE [Nº Caixa] =" & Util.Conversoes.Converters.crtNumero(CxNumero)
                        End If

                    ' These tables and the inventory ones below are copied whole, with no till or
                    ' closing filter.
                    Case "Abertura Caixa"
                        strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableLocal & "]"

                    Case "Cartões Pagos Local"
                        strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[" & TableLocal & "] WHERE [Nº Fechamento] = " & Util.Conversoes.Converters.crtNumero(NumeroFechamento) & " AND [Nº Caixa] = " & Util.Conversoes.Converters.crtNumero(CxNumero)

                    Case "Conta Corrente Assinada"
                        ' This table is filtered by the unified till number and only rows already
                        ' flagged for Moviment.
                        strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[" & TableLocal & "] WHERE [Nº Fechamento] = " & Util.Conversoes.Converters.crtNumero(NumeroFechamento) & " AND [Gravar em Moviment] = 1 AND [Nº Caixa Unificado] = " & Util.Conversoes.Converters.crtNumero(CxUnificado)

                    Case "Inventario Local", "Mapa Resumo Local"
                        strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableLocal & "]"
                    Case Else
                        strInsertMDB = "INSERT INTO [" & arqMDB & "]...[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableLocal & "] WHERE [Nº Fechamento] = " & Util.Conversoes.Converters.crtNumero(NumeroFechamento)
                End Select
            Else
                ' If the till's data for this table was already received, the copy is skipped and
                ' the method returns True.
                If recebidoCaixa(ConnR, arqMDB, TableDestino, False, True) Then
                    GoTo Concluido
                Else
                    strInsertMDB = "INSERT INTO [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[" & TableDestino & "] (" & varstrInsert & ") SELECT " & varstrInsert & " FROM [" & arqMDB & "]...[" & TableLocal & "]"
                End If
            End If

            ' The built statement is written to a text file; the result of that write does not
            ' change the flow.
            If Not WriteFileIO("C:\Ms\Sellerionet\Comando.txt", strInsertMDB, True) Then

            End If

            ' The INI key defaults to "1", so an absent key takes the TabelasCaixaInsertAC path;
            ' Return Nothing gives False for this Boolean function.
            If EmACC And (CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\sellerionet\sellerionet.ini") = "1") Then
                If Not TabelasCaixaInsertAC(ConnL, strInsertMDB, arqMDB, TableDestino, varstrInsert) Then Return Nothing
            Else
                If Not DBUtil.QueryExecuteBD(ConnL, strInsertMDB, False, True, False) Then Exit Function
            End If

            If EmACC Then

                If CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                    ' All tables except those listed get Gravar em Moviment = 1 on the MDB side
                    ' after the copy.
                    If ((TableLocal = "Abertura Caixa") Or (TableLocal = "NF_REFERENCIADA") Or (TableLocal = "INVETARIO_SPED") Or (TableLocal = "TRANSPORTE") Or (TableLocal = "DEVOLUCAO") Or (TableLocal = "CUPOMREFERENCIADO") Or (TableLocal = "Livros Fiscais Local")) = False Then
                        ' In this mode the update runs through QueryExecuteAC against arqMDB with
                        ' an unqualified table name.
                        If Not QueryExecuteAC(ConnL, "UPDATE [" & TableLocal & "] SET [Gravar em Moviment] = 1", arqMDB) Then Exit Function
                    End If
                    If (TableLocal = "Produto Local") Then If QueryExecuteAC(ConnL, "UPDATE [" & TableLocal & "] SET [Baixa de Estoque] = 0", arqMDB) = False Then Exit Function
                    If (TableLocal = "Conciliação de Caixa Local") Then If QueryExecuteAC(ConnL, "UPDATE [" & TableLocal & "] SET [Conciliado] = 0", arqMDB) = False Then Exit Function
                Else
                    If ((TableLocal = "Abertura Caixa") Or (TableLocal = "NF_REFERENCIADA") Or (TableLocal = "INVETARIO_SPED") Or (TableLocal = "TRANSPORTE") Or (TableLocal = "DEVOLUCAO") Or (TableLocal = "CUPOMREFERENCIADO") Or (TableLocal = "Livros Fiscais Local")) = False Then
                        If Not DBUtil.QueryExecuteBD(ConnL, "UPDATE [" & arqMDB & "]...[" & TableLocal & "] SET [Gravar em Moviment] = 1", False, True, False) Then Exit Function
                    End If
                    If (TableLocal = "Transferencia Estoques") Then
                        ' In the older mode Transferencia Estoques is first set to 1 above and
                        ' then to 0 here, so it ends at 0.
                        If Not DBUtil.QueryExecuteBD(ConnL, "UPDATE [" & arqMDB & "]...[" & TableLocal & "] SET [Gravar em Moviment] = 0", False, True, False) Then Exit Function
                    End If
                    If (TableLocal = "Produto Local") Then If Not DBUtil.QueryExecuteBD(ConnL, "UPDATE [" & arqMDB & "]...[" & TableLocal & "] SET [Baixa de Estoque] = 0", False, True, False) Then Exit Function
                    If (TableLocal = "Conciliação de Caixa Local") Then If Not DBUtil.QueryExecuteBD(ConnL, "UPDATE [" & arqMDB & "]...[" & TableLocal & "] SET [Conciliado] = 0", False, True, False) Then Exit Function
                End If
            End If


            If (EmACC = False) Then
                ' On import, the till is recorded as received so a later call takes the skip path
                ' at recebidoCaixa.
                If CaixaRecebidoInsert(ConnR, arqMDB, TableDestino, False, True) = False Then Exit Function
            End If

' Reached both after normal completion and from the already-received jump.
Concluido:  GravaRegistrosNoMDB = True
        Catch ex As Exception
            ' The log includes the MDB name and table to identify which copy failed; the result
            ' stays False.
            cErro.GravaLogErro(ex, Me, "arqMDB: " & arqMDB & "/TableLocal: " & TableLocal, False)
            MsgBox(ex.Message)
        End Try
    End Function


End Class
End Namespace
