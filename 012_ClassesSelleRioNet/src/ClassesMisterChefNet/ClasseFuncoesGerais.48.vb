' Database routines for cash-register closings and stock inventory. maximoCaixa takes store and
' register numbers from a file name and queries the highest closing number received, and
' CaixaMaximoUpdate passes a store, register and sequence to a stored procedure.
' InventarioInsertProdutoL writes one counted item to the local inventory table.
' importaPeltebexInventario reads those local rows joined with the stock table named in Config,
' gets one inventory number over ConnR, and inserts each row there through
' InventarioInsertProduto. All SQL runs through shared helpers of the partial class
' (CampoOptional, InserirAtualizaRegistro, ProcuraCampos1).
Imports System.Net.NetworkInformation
Imports System.Data.SqlClient
Imports Util
Imports System.Transactions
Imports System.IO
Imports System.Security.Cryptography
Imports ClassesMisterChefNet.Enumeracao
Imports ClassesMisterChefNet.Comum
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlTypes
Imports System.Web
Imports System.IO.Compression
Imports Ionic.Zip
Imports System.DirectoryServices
Imports System.Drawing.Imaging
Imports System.Drawing
Imports DevExpress.XtraEditors

Imports System.Web.Services.Protocols
Imports System.Web.Compilation
Imports System.Net.Sockets
Imports System.Xml.XPath
Imports DevExpress.XtraGrid.Columns
Imports ClassesMisterChefNet.ClasseImportaArquivosBase
Imports ClassesMisterChefNet.Entidades


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "MaxFechamento"
    ''' <summary>
    ''' Returns True only when both numbers parse and CampoOptional succeeds for the MAX query; any
    ''' exception shows a message box and returns False.
    ''' </summary>
    Public Function maximoCaixa(ByVal conn As String, ByVal file As String, ByVal temWeb As Boolean) As Boolean
        Dim ret As Boolean = False
        Try
            If String.IsNullOrEmpty(file) Then
                ret = False
                Return ret
            End If
            Dim strSQl As String = "SELECT "
            strSQl += vbTab & "MAX([Nº Fechamento 2]) 'Maximo' "
            strSQl += "FROM "
            strSQl += vbTab & "[Fechamentos Recebidos] "
            strSQl += "WHERE "
            Dim lojaTexto As String
            Dim caixaTexto As String
            ' Mid is 1-based and the last four characters are dropped first. A 36-character name
            ' gives store = characters 3–6 and register = 9–11. Any other length gives store = 3–7
            ' and register = 10–12. A name shorter than four characters gives Mid a negative
            ' length, which raises an exception and ends in the Catch.
            If Len(file) = 36 Then
                lojaTexto = Mid(Mid(file, 1, Len(file) - 4), 3, 4)
                caixaTexto = Mid(Mid(file, 1, Len(file) - 4), 9, 3)
            Else
                lojaTexto = Mid(Mid(file, 1, Len(file) - 4), 3, 5)
                caixaTexto = Mid(Mid(file, 1, Len(file) - 4), 10, 3)
            End If
            Dim lojaNumero As Long
            Dim caixaNumero As Long
            ' Parsing uses the invariant culture, and only the parsed Long values are appended to
            ' the query, never the raw file-name text; if either fails to parse, no query runs.
            If Not Long.TryParse(lojaTexto, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, lojaNumero) OrElse _
               Not Long.TryParse(caixaTexto, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, caixaNumero) Then
                ret = False
                Return ret
            End If
            strSQl += "[Loja] = " & lojaNumero.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND [Nº Caixa] = " & caixaNumero.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ' The "Maximo" argument matches the alias given to MAX in the SELECT.
            If CampoOptional(conn, strSQl, temWeb, True, "Maximo") Then
                ret = True
            Else
                ret = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function
#End Region

    ''' <summary>
    ''' The argument order must match Inventario_Local_Insert: code, counted, operator, inventory
    ''' date, store, reason, operation date/time, a flag, unit.
    ''' </summary>
    Public Function InventarioInsertProdutoL(ByVal Conn As String, ByVal Codigo As String, ByVal Contado As String, ByVal Operador As String, ByVal dtInventario As String, ByVal Loja As String, ByVal Motivo As String, ByVal dtOperacao As String, ByVal Web As Boolean, ByVal Unidade As String) As Boolean
        Dim ret As Boolean = False
        Try
            Dim strSQL As String = "Execute Inventario_Local_Insert "
            strSQL += Util.Conversoes.Converters.Formata_Numerico_Dados(Codigo)
            strSQL += "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Contado)
            strSQL += "," & Util.Conversoes.Converters.Formata_Texto_Dados(Operador)
            strSQL += "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(dtInventario)
            strSQL += "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
            strSQL += "," & Util.Conversoes.Converters.Formata_Texto_Dados(Motivo)
            strSQL += "," & Util.Conversoes.Converters.Formata_DataHora_Dados_ST(dtOperacao)
            ' This flag is always sent as True, whatever the caller passes.
            strSQL += "," & Util.Conversoes.Converters.Formata_Booelano_Dados(True)
            strSQL += "," & Util.Conversoes.Converters.Formata_Texto_Dados(Unidade)

            If InserirAtualizaRegistro(Conn, strSQL, Web) Then
                ret = True
            Else
                ret = False
                Exit Function
            End If
        Catch ex As Exception
            ' Errors are both shown and recorded, and the function returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return ret
    End Function
    Public Function importaPeltebexInventario(ByVal ConnL As String, ByVal ConnR As String, ByVal Web As Boolean, Optional tratarErro As Boolean = True) As Boolean
        Dim ret As Boolean = False
        Dim SQlCon As New SqlConnection(ConnL)
        Try

            Dim strSQL As String = "SELECT "
            strSQL += vbTab & "I.[Código Produto], "
            strSQL += vbTab & "E.[Nome Produto], "
            strSQL += vbTab & "I.[Quantidade Contada], "
            strSQL += vbTab & "E.[Quantidade Estoque], "
            ' Worked example: counted 12, stock 10, purchase price 30, Dividido por 6 gives a
            ' Diferença of 2 and a Valor of 2 × (30 / 6) = 10.
            strSQL += vbTab & "I.[Quantidade Contada] - E.[Quantidade Estoque] 'Diferença', "
            strSQL += "   (I.[Quantidade Contada] - E.[Quantidade Estoque]) * (E.[Preço Compra] / E.[Dividido por]) 'Valor', "
            strSQL += vbTab & "I.[Operador], "
            strSQL += vbTab & "I.[Data], "
            strSQL += vbTab & "I.[Loja], "
            strSQL += vbTab & "I.[Motivo], "
            strSQL += vbTab & "E.[Preço Compra], "
            strSQL += vbTab & "E.[Dividido Por], "
            strSQL += vbTab & "I.[Data/Hora Operacao], "
            ' Uses the inventory row's unit and falls back to the stock unit when it is null.
            strSQL += vbTab & "ISNULL(I.[Unidade], E.[Unidade]) 'Unidade' "
            strSQL += "FROM "
            strSQL += vbTab & "[Inventario Local] I INNER JOIN "
            ' The four-part name makes the query on ConnL join to the server and database set in
            ' Config, matching on both product and store.
            strSQL += vbTab & vbTab & "[" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Estoque] E ON I.[Código Produto] = E.[Código Produto] AND I.[Loja] = E.[Loja] "
            strSQL += "ORDER BY "
            strSQL += vbTab & "I.[Código Produto] "
            SQlCon.Open()
            Dim sqlCmd As New SqlCommand(strSQL, SQlCon)
            Dim sqlRead As SqlDataReader

            ' Inventario is assigned only inside the loop. A number is requested when CDbl2 gives
            ' 0 for it, and that one number is then reused for every later row.
            Dim Inventario As String
            sqlRead = sqlCmd.ExecuteReader
            While sqlRead.Read

                If Util.Conversoes.Converters.CDbl2(Inventario) = 0 Then
                    With Me
                        ' A new GUID is passed to InventarioGeraNumero on ConnR, and the generated
                        ' number is read from Retorno1.
                        If .ProcuraCampos1("Código Inventario", ConnR, "Execute InventarioGeraNumero '" & System.Guid.NewGuid.ToString & "'", Web) Then
                            Inventario = Retorno1
                        Else
                            ret = False
                            Exit Function
                        End If
                    End With
                End If

                ' Each row is inserted over ConnR with fixed Nothing, 0 and False arguments. On
                ' the first failure the function returns False, and rows already inserted are not
                ' undone here.
                If Not InventarioInsertProduto(ConnR, sqlRead.Item("Código Produto"), sqlRead.Item("Nome Produto"), sqlRead.Item("Quantidade Contada"), sqlRead.Item("Quantidade Estoque"), sqlRead.Item("Diferença"), sqlRead.Item("Valor"), sqlRead.Item("Operador"), sqlRead.Item("Data"), Nothing, sqlRead.Item("Loja"), Inventario, sqlRead.Item("Motivo"), 0, sqlRead.Item("Preço Compra"), sqlRead.Item("Dividido por"), Web, sqlRead.Item("Data/Hora Operacao"), False, sqlRead.Item("Unidade")) Then
                    ret = False
                    Exit Function
                End If

            End While
            sqlRead.Close()
            SQlCon.Close()
            ret = True
        Catch ex As Exception
            ' With tratarErro the error is shown and False is returned; otherwise the exception is
            ' rethrown to the caller.
            If tratarErro Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If
        Finally
            ' Runs on every path, including the early Exit Function calls, so the connection is
            ' always closed.
            SQlCon.Close()
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Returns True when InserirAtualizaRegistro succeeds; exceptions are shown and recorded, and
    ''' False is returned.
    ''' </summary>
    Public Function CaixaMaximoUpdate(ByVal Conn As String, ByVal Loja As String, ByVal Caixa As String, ByVal Sequencia As String, ByVal Web As Boolean) As Boolean
        Dim ret As Boolean = False
        Try
            Dim strSQL As String = "Execute Fechamentos_Recebidos_Update "
            strSQL += Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
            strSQL += "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Caixa)
            strSQL += "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Sequencia)

            If InserirAtualizaRegistro(Conn, strSQL, Web) Then
                ret = True
            Else
                ret = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return ret
    End Function

End Class


End Namespace
