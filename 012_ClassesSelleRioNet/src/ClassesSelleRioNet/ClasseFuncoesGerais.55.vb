' Keeps a sheet table, Folha_Inventario, that holds one row per date, product and store, and fills
' it through stored procedures. Each movement method follows the same path: it reports success
' without writing when FLI or the store check says no, optionally looks up the row, inserts a row
' when needed, and then calls the procedure for that movement. Folha_Inventario_Update_Geral
' builds today's rows for each store at most once per day and records the date in sellerionet.ini.
' Before each store it waits in Folha_Inventario_Valida_Importador until marker files show that
' imports have finished, and it reports progress on a FRM_Barra_Proporcao form.
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.BancoDados.Util
Imports System.Web
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Configuracoes.Config
Imports System.Transactions
Imports ClassesSelleRioNet.Helpers.Logs
Imports ClassesSelleRioNet.Modules.Estoque
Imports Compartilhados.Configuracoes
Imports ClassesSelleRioNet.Modules.Estoque.Utils

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region " Variáveis "

#End Region

#Region " Funções Private "

    ''' <summary>
    ''' Records an entry quantity and unit cost on the sheet row for Data, codigo_produto and Loja.
    ''' With Apenas_Insert True, the default, it only inserts a row and returns the insert's result.
    ''' Otherwise it makes sure a row exists and then applies quantity and cost through the
    ''' Folha_Inventario_update_entrada procedure. It returns False after showing a message box when
    ''' the procedure call fails or any exception occurs.
    ''' </summary>
    Public Function Folha_Inventario_Update_Entrada(codigo_produto As String,
                                                    Qtde As String,
                                                    Custo_UN As String,
                                                    Data As String,
                                                    Loja As String,
                                                    Optional ByVal Apenas_Insert As Boolean = True,
                                                    Optional ByVal cnn As String = "",
                                                    Optional ByVal clsExecute As claConnection = Nothing) As Boolean

        ' A connection object is built from ConexaoDados when none is given, so the insert helper
        ' below always gets one; the other movement methods pass Nothing there instead.
        If IsNothing(clsExecute) Then clsExecute = New claConnection(ConexaoDados)

        Dim Result As Boolean = False

        Try

            ' When FLI is off, or Folha_Inventario_FLI_Loja rejects the store, nothing is written
            ' and the call still reports success, so callers do not treat a disabled sheet as an
            ' error.
            If FLI = False Then
                Result = True
                Return Result
            End If

            If Folha_Inventario_FLI_Loja(Loja) = False Then
                Result = True
                Return Result
            End If

            ' A blank cnn falls back to ConexaoDados for the lookup and the insert.
            If cnn.Trim = "" Then cnn = ConexaoDados

            Dim sql As String
            Dim rs As DataSet

            ' The lookup only runs in update mode, so rs stays unassigned in insert-only mode.
            ' That is why the next condition tests Apenas_Insert first with OrElse: rs is never
            ' read in that mode.
            If Apenas_Insert = False Then
                sql = "SELECT " & vbNewLine
                sql = sql & "    * " & vbNewLine
                sql = sql & "FROM " & vbNewLine
                sql = sql & "    Folha_Inventario (nolock)" & vbNewLine
                sql = sql & "WHERE " & vbNewLine
                sql = sql & "    data=" & Util.Data.banco(Data, False) & " AND " & vbNewLine
                sql = sql & "    codigo_produto=" & Util.Numero.banco(codigo_produto, False) & " AND " & vbNewLine
                sql = sql & "    loja=" & Util.Numero.banco(Loja, False) & vbNewLine

                rs = RetornaDataSet(cnn, sql, TemWEB, True)
            End If

            ' Reached either in insert-only mode or when no row exists yet for this date, product
            ' and store.
            If Apenas_Insert = True OrElse rs.Tables(0).Rows.Count = 0 Then

                If Apenas_Insert = True Then
                    ' The helper's positional string arguments after cnn decide which column gets
                    ' each value. Here cost fills slots two and three and quantity fills slot
                    ' five.
                    Result = Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn,
                                                              "", Custo_UN, Custo_UN, "", Qtde, "", "", "", "", "", False, Apenas_Insert, clsExecute)
                    Return Result
                End If

                ' In update mode a row with every value empty is created first, so the procedure
                ' below has a row to update. This insert's return value is not checked; the
                ' procedure call decides the result.
                Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn, "", "", "", "", "", "", "", "", "", "", False, Apenas_Insert, clsExecute)

            End If

            ' Arguments go in the order date, product, store, quantity, unit cost, then the
            ' current time formatted with the banco flag set to True.
            sql = "EXECUTE Folha_Inventario_update_entrada " & vbNewLine
            sql = sql & Util.Data.banco(Data, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(codigo_produto, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Loja, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Qtde, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Custo_UN, False) & "," & vbNewLine
            sql = sql & Util.Data.banco(CStr(Now), True) & vbNewLine

            ' This call runs against ConexaoDados, not the cnn argument. The other movement
            ' methods instead pass cnn to DBUtil.QueryExecuteBD.
            If Not InserirAtualizaRegistro(ConexaoDados, sql, TemWEB) Then
                MsgBox("Erro ao atualizar folha de inventário", vbCritical, paf_nome)
                Return Result
            End If

            Result = True

        Catch ex As Exception
            ' Exceptions are shown to the user and swallowed, so the method returns False instead
            ' of propagating them.
            MsgBox(ex.Message)
        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Same flow as Folha_Inventario_Update_Entrada for a warehouse exit, without a cost.
    ''' Insert-only mode puts Qtde in the sixth value slot after cnn. Update mode calls
    ''' Folha_Inventario_update_saida_almoxarifado with date, product, store, quantity and the
    ''' current time. No connection object is passed to the insert helper.
    ''' </summary>
    Public Function Folha_Inventario_Update_saida_almoxarifado(ByVal codigo_produto As String, ByVal Qtde As String,
                                                            ByVal Data As String, ByVal Loja As String,
                                                            Optional ByVal Apenas_Insert As Boolean = True,
                                                            Optional ByVal cnn As String = "") As Boolean

        Dim Result As Boolean = False

        Try

            If FLI = False Then
                Result = True
                Return Result
            End If

            If Folha_Inventario_FLI_Loja(Loja) = False Then
                Result = True
                Return Result
            End If

            If cnn.Trim = "" Then cnn = ConexaoDados

            Dim sql As String
            Dim rs As DataSet

            If Apenas_Insert = False Then
                sql = "SELECT " & vbNewLine
                sql = sql & "    * " & vbNewLine
                sql = sql & "FROM " & vbNewLine
                sql = sql & "    Folha_Inventario " & vbNewLine
                sql = sql & "WHERE " & vbNewLine
                sql = sql & "    data=" & Util.Data.banco(Data, False) & " AND " & vbNewLine
                sql = sql & "    codigo_produto=" & Util.Numero.banco(codigo_produto, False) & " AND " & vbNewLine
                sql = sql & "    loja=" & Util.Numero.banco(Loja, False) & vbNewLine

                rs = RetornaDataSet(cnn, sql, TemWEB, True)
            End If

            If Apenas_Insert = True OrElse rs.Tables(0).Rows.Count = 0 Then

                If Apenas_Insert = True Then
                    ' Quantity sits in slot six. The False before Apenas_Insert is the value every
                    ' movement method passes except Folha_Inventario_Update_inventario.
                    Result = Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn,
                                                              "", "", "", "", "", Qtde, "", "", "", "", False, Apenas_Insert, Nothing)
                    Return Result
                End If

                Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn, "", "", "", "", "", "", "", "", "", "", False, Apenas_Insert, Nothing)

            End If

            sql = "EXECUTE Folha_Inventario_update_saida_almoxarifado " & vbNewLine
            sql = sql & Util.Data.banco(Data, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(codigo_produto, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Loja, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Qtde, False) & "," & vbNewLine
            sql = sql & Util.Data.banco(CStr(Now), True) & vbNewLine

            ' Runs against cnn with the flags True and False; a False return shows a message and
            ' leaves Result False.
            If (Not DBUtil.QueryExecuteBD(cnn, sql, TemWEB, True, False)) Then

                MsgBox("Erro ao atualizar folha de inventário", vbCritical, paf_nome)
                Return Result

            End If

            Result = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Waste variant: insert-only mode puts Qtde in the seventh value slot after cnn. Update mode
    ''' calls Folha_Inventario_update_desperdicio with the same argument order as the warehouse exit
    ''' method.
    ''' </summary>
    Public Function Folha_Inventario_Update_Despedicio(ByVal codigo_produto As String, ByVal Qtde As String,
                                                           ByVal Data As String, ByVal Loja As String,
                                                           Optional ByVal Apenas_Insert As Boolean = True,
                                                           Optional ByVal cnn As String = "") As Boolean

        Dim Result As Boolean = False

        Try

            If FLI = False Then
                Result = True
                Return Result
            End If

            If Folha_Inventario_FLI_Loja(Loja) = False Then
                Result = True
                Return Result
            End If

            If cnn.Trim = "" Then cnn = ConexaoDados

            Dim sql As String
            Dim rs As DataSet

            If Apenas_Insert = False Then
                sql = "SELECT " & vbNewLine
                sql = sql & "    * " & vbNewLine
                sql = sql & "FROM " & vbNewLine
                sql = sql & "    Folha_Inventario " & vbNewLine
                sql = sql & "WHERE " & vbNewLine
                sql = sql & "    data=" & Util.Data.banco(Data, False) & " AND " & vbNewLine
                sql = sql & "    codigo_produto=" & Util.Numero.banco(codigo_produto, False) & " AND " & vbNewLine
                sql = sql & "    loja=" & Util.Numero.banco(Loja, False) & vbNewLine

                rs = RetornaDataSet(cnn, sql, TemWEB, True)
            End If

            If Apenas_Insert = True OrElse rs.Tables(0).Rows.Count = 0 Then

                If Apenas_Insert = True Then
                    Result = Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn,
                                                              "", "", "", "", "", "", Qtde, "", "", "", False, Apenas_Insert, Nothing)
                    Return Result
                End If

                ' The empty row is inserted here without cost or quantity; the procedure below
                ' supplies Qtde.
                Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn, "", "", "", "", "", "", "", "", "", "", False, Apenas_Insert, Nothing)

            End If

            sql = "EXECUTE Folha_Inventario_update_desperdicio " & vbNewLine
            sql = sql & Util.Data.banco(Data, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(codigo_produto, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Loja, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Qtde, False) & "," & vbNewLine
            sql = sql & Util.Data.banco(CStr(Now), True) & vbNewLine

            If (Not DBUtil.QueryExecuteBD(cnn, sql, TemWEB, True, False)) Then

                MsgBox("Erro ao atualizar folha de inventário", vbCritical, paf_nome)
                Return Result

            End If

            Result = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Outgoing store transfer: Qtde goes in the eighth slot in insert-only mode, and update mode
    ''' calls Folha_Inventario_update_saida_transferencia_loja.
    ''' </summary>
    Public Function Folha_Inventario_Update_saida_transferencia_loja(ByVal codigo_produto As String, ByVal Qtde As String,
                                                   ByVal Data As String, ByVal Loja As String,
                                                   Optional ByVal Apenas_Insert As Boolean = True,
                                                   Optional ByVal cnn As String = "") As Boolean

        Dim Result As Boolean = False

        Try

            If FLI = False Then
                Result = True
                Return Result
            End If

            If Folha_Inventario_FLI_Loja(Loja) = False Then
                Result = True
                Return Result
            End If

            If cnn.Trim = "" Then cnn = ConexaoDados

            Dim sql As String
            Dim rs As DataSet

            If Apenas_Insert = False Then
                sql = "SELECT " & vbNewLine
                sql = sql & "    * " & vbNewLine
                sql = sql & "FROM " & vbNewLine
                sql = sql & "    Folha_Inventario " & vbNewLine
                sql = sql & "WHERE " & vbNewLine
                sql = sql & "    data=" & Util.Data.banco(Data, False) & " AND " & vbNewLine
                sql = sql & "    codigo_produto=" & Util.Numero.banco(codigo_produto, False) & " AND " & vbNewLine
                sql = sql & "    loja=" & Util.Numero.banco(Loja, False) & vbNewLine

                rs = RetornaDataSet(cnn, sql, TemWEB, True)
            End If

            If Apenas_Insert = True OrElse rs.Tables(0).Rows.Count = 0 Then

                If Apenas_Insert = True Then
                    Result = Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn,
                                                              "", "", "", "", "", "", "", Qtde, "", "", False, Apenas_Insert, Nothing)
                    Return Result
                End If

                Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn, "", "", "", "", "", "", "", "", "", "", False, Apenas_Insert, Nothing)

            End If

            sql = "EXECUTE Folha_Inventario_update_saida_transferencia_loja " & vbNewLine
            sql = sql & Util.Data.banco(Data, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(codigo_produto, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Loja, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Qtde, False) & "," & vbNewLine
            sql = sql & Util.Data.banco(CStr(Now), True) & vbNewLine

            If (Not DBUtil.QueryExecuteBD(cnn, sql, TemWEB, True, False)) Then

                MsgBox("Erro ao atualizar folha de inventário", vbCritical, paf_nome)
                Return Result

            End If

            Result = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Incoming store transfer: Qtde goes in the ninth slot in insert-only mode, and update mode
    ''' calls Folha_Inventario_update_entrada_transferencia_loja.
    ''' </summary>
    Public Function Folha_Inventario_Update_entrada_transferencia_loja(ByVal codigo_produto As String, ByVal Qtde As String,
                                                           ByVal Data As String, ByVal Loja As String,
                                                           Optional ByVal Apenas_Insert As Boolean = True,
                                                           Optional ByVal cnn As String = "") As Boolean

        Dim Result As Boolean = False

        Try

            If FLI = False Then
                Result = True
                Return Result
            End If

            If Folha_Inventario_FLI_Loja(Loja) = False Then
                Result = True
                Return Result
            End If

            If cnn.Trim = "" Then cnn = ConexaoDados

            Dim sql As String
            Dim rs As DataSet

            If Apenas_Insert = False Then
                sql = "SELECT " & vbNewLine
                sql = sql & "    * " & vbNewLine
                sql = sql & "FROM " & vbNewLine
                sql = sql & "    Folha_Inventario " & vbNewLine
                sql = sql & "WHERE " & vbNewLine
                sql = sql & "    data=" & Util.Data.banco(Data, False) & " AND " & vbNewLine
                sql = sql & "    codigo_produto=" & Util.Numero.banco(codigo_produto, False) & " AND " & vbNewLine
                sql = sql & "    loja=" & Util.Numero.banco(Loja, False) & vbNewLine

                rs = RetornaDataSet(cnn, sql, TemWEB, True)
            End If

            If Apenas_Insert = True OrElse rs.Tables(0).Rows.Count = 0 Then

                If Apenas_Insert = True Then
                    Result = Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn,
                                                              "", "", "", "", "", "", "", "", Qtde, "", False, Apenas_Insert, Nothing)
                    Return Result
                End If

                Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn, "", "", "", "", "", "", "", "", "", "", False, Apenas_Insert, Nothing)

            End If

            sql = "EXECUTE Folha_Inventario_update_entrada_transferencia_loja " & vbNewLine
            sql = sql & Util.Data.banco(Data, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(codigo_produto, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Loja, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Qtde, False) & "," & vbNewLine
            sql = sql & Util.Data.banco(CStr(Now), True) & vbNewLine

            If (Not DBUtil.QueryExecuteBD(cnn, sql, TemWEB, True, False)) Then

                MsgBox("Erro ao atualizar folha de inventário", vbCritical, paf_nome)
                Return Result

            End If

            Result = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Count variant: Qtde goes in the tenth and last value slot. Unlike the other movement
    ''' methods, it passes True before Apenas_Insert, both for the insert-only row and for the empty
    ''' row created in update mode. Update mode then calls Folha_Inventario_update_inventario.
    ''' </summary>
    Public Function Folha_Inventario_Update_inventario(ByVal codigo_produto As String, ByVal Qtde As String,
                                                   ByVal Data As String, ByVal Loja As String,
                                                   Optional ByVal Apenas_Insert As Boolean = True,
                                                   Optional ByVal cnn As String = "") As Boolean

        Dim Result As Boolean = False

        Try

            If FLI = False Then
                Result = True
                Return Result
            End If

            If Folha_Inventario_FLI_Loja(Loja) = False Then
                Result = True
                Return Result
            End If

            If cnn.Trim = "" Then cnn = ConexaoDados

            Dim sql As String
            Dim rs As DataSet

            If Apenas_Insert = False Then
                sql = "SELECT " & vbNewLine
                sql = sql & "    * " & vbNewLine
                sql = sql & "FROM " & vbNewLine
                sql = sql & "    Folha_Inventario " & vbNewLine
                sql = sql & "WHERE " & vbNewLine
                sql = sql & "    data=" & Util.Data.banco(Data, False) & " AND " & vbNewLine
                sql = sql & "    codigo_produto=" & Util.Numero.banco(codigo_produto, False) & " AND " & vbNewLine
                sql = sql & "    loja=" & Util.Numero.banco(Loja, False) & vbNewLine

                rs = RetornaDataSet(cnn, sql, TemWEB, True)
            End If

            If Apenas_Insert = True OrElse rs.Tables(0).Rows.Count = 0 Then

                If Apenas_Insert = True Then
                    Result = Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn,
                                                              "", "", "", "", "", "", "", "", "", Qtde, True, Apenas_Insert, Nothing)
                    Return Result
                End If

                Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn, "", "", "", "", "", "", "", "", "", "", True, Apenas_Insert, Nothing)

            End If

            sql = "EXECUTE Folha_Inventario_update_inventario " & vbNewLine
            sql = sql & Util.Data.banco(Data, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(codigo_produto, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Loja, False) & "," & vbNewLine
            sql = sql & Util.Numero.banco(Qtde, False) & "," & vbNewLine
            sql = sql & Util.Data.banco(CStr(Now), True) & vbNewLine

            If (Not DBUtil.QueryExecuteBD(cnn, sql, TemWEB, True, False)) Then

                MsgBox("Erro ao atualizar folha de inventário", vbCritical, paf_nome)
                Return Result

            End If

            Result = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Waits while marker files report an import in progress, and keeps the given form's label
    ''' informative meanwhile. It returns True unless an exception occurs; an exception is shown and
    ''' also logged through cErro.GravaLogErro.
    ''' </summary>
    Private Function Folha_Inventario_Valida_Importador(pFRM_pBar As FRM_Barra_Proporcao) As Boolean

        Dim Result As Boolean = False

        Try

            ' The label text is saved so it can be restored after any waiting message; with a null
            ' form no text is touched.
            Dim msgPreservada As String = ""

            If pFRM_pBar IsNot Nothing Then
                msgPreservada = pFRM_pBar.GbProporcao.Text
            End If

            ' Waiting starts only when both Importacao.txt and CaixaImportando.txt are reported
            ' locked; if either is free the method goes straight to restoring the label.
            If Util.File.trancado("c:\ms\sellerionet\Importacao.txt") And
                Util.File.trancado("c:\ms\sellerionet\CaixaImportando.txt") Then

                Dim processo As Integer = 0

                ' tranca sets processo, which destranca later uses to release
                ' UpdateFLI_Parado.txt. That lock is held for as long as the wait lasts.
                If Util.File.tranca("c:\ms\sellerionet\UpdateFLI_Parado.txt", processo) Then

                    If pFRM_pBar IsNot Nothing Then

                        pFRM_pBar.GbProporcao.Text = " ATUALIZAÇÃO PARADA!!!: Aguardando as importações dos fechamentos de caixa..."
                        ' DoEvents lets the form repaint the waiting message before the loop
                        ' starts.
                        Application.DoEvents()

                    End If

                    ' Loops while CaixaImportando.txt stays locked and leaves early once
                    ' Importacao.txt is free. Each pass pumps UI events and then sleeps before
                    ' checking again.
                    While Util.File.trancado("c:\ms\sellerionet\CaixaImportando.txt")

                        Application.DoEvents()

                        If Not Util.File.trancado("c:\ms\sellerionet\Importacao.txt") Then Exit While

                        Sleep(120000)

                    End While

                End If

                ' destranca runs even when tranca returned False, in which case processo is still
                ' 0. A False result only shows an informational message and does not make the
                ' method fail.
                If Util.File.destranca(processo) = False Then
                    MsgBox("Erro ao retirar o processo de UpdateFli_Parado.txt", vbInformation, paf_aplicativo)
                End If

            End If

            ' Puts back the caller's label text so the per-store message is not left showing the
            ' waiting notice.
            If pFRM_pBar IsNot Nothing Then
                pFRM_pBar.GbProporcao.Text = msgPreservada
                Application.DoEvents()
            End If

            Result = True

        Catch ex As Exception
            MsgBox(ex.Message)
            cErro.GravaLogErro(ex, Nothing, "", False)
        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Builds today's general sheet rows for each store, at most once per day, and records
    ''' completion in sellerionet.ini. It returns True without work when FLI is off, cnn is blank,
    ''' FLI_Update_Geral is off, or the stored date is already today. It returns False when a
    ''' store's procedure fails or an unexpected exception occurs.
    ''' </summary>
    Public Function Folha_Inventario_Update_Geral(Optional ByVal cnn As String = "") As Boolean

        Dim Result As Boolean = False

        Dim sql As String
        Dim rs As DataSet

        ' The form is created up front so Folha_Inventario_Valida_Importador can write to it and
        ' Finally can dispose of it, even though it is only shown once the date check passes.
        Dim pBarFolha_Inventario As New FRM_Barra_Proporcao

        Try

            If FLI = False Then
                Result = True
                Return Result
            End If

            ' Unlike the movement methods, a blank cnn is not replaced with ConexaoDados; the
            ' method just reports success.
            If cnn.Trim = "" Then
                Result = True
                Return Result
            End If

            ' This wait runs before the FLI_Update_Geral and date checks. A failure only shows a
            ' message, and the method carries on.
            If Folha_Inventario_Valida_Importador(pBarFolha_Inventario) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If

            If FLI_Update_Geral = False Then
                Result = True
                Return Result
            End If

            ' The default 01/01/1900 makes a missing entry count as never run. Example: if the
            ' file holds yesterday's date, the comparison with Now.Date fails and the update runs;
            ' after a full run the file holds today's date, and later calls that day return early.
            Dim dataUltimaFolha As String = ReadConfig("Inventario", "Data Ultima Folha Inventario", "01/01/1900", "C:\ms\sellerionet\sellerionet.ini")

            If CDate(Util.Data.formato(dataUltimaFolha, False, False, False)) = Now.Date Then
                Result = True
                Return Result
            End If

            pBarFolha_Inventario.Text = "  Aguarde...ajustando folha inventário"
            pBarFolha_Inventario.pBar.Value = 0
            pBarFolha_Inventario.GbProporcao.Text = " Iniciando..."
            pBarFolha_Inventario.Show()

            ' Checks again now that the form is visible, so its label can show the waiting
            ' message.
            If Folha_Inventario_Valida_Importador(pBarFolha_Inventario) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If

            sql = " SELECT "
            sql = sql & "    DISTINCT([Loja]) 'Loja'"
            sql = sql & " FROM "
            sql = sql & "    [Estoque] "

            ' With TemWEB only the store in ConfigLoja is processed; otherwise every distinct
            ' store in Estoque is processed in ascending order.
            If TemWEB Then

                sql = sql & " Where "
                sql = sql & "    [Loja]= " & Util.Conversoes.Converters.crtNumero(ConfigLoja)

            End If

            sql = sql & " ORDER BY "
            sql = sql & "    [Loja] "

            rs = RetornaDataSet(cnn, sql, TemWEB, True)

            For i = 0 To rs.Tables(0).Rows.Count - 1

                ' The check repeats before each store, so a long run pauses whenever an import
                ' starts partway through.
                If Folha_Inventario_Valida_Importador(pBarFolha_Inventario) = False Then
                    MsgBox("Erro ao validar atividades do importador")
                End If
                Dim Loja As String = CStr(rs.Tables(0).Rows(i)("Loja"))

                pBarFolha_Inventario.GbProporcao.Text = "  Aguarde...ajustando folha inventário Loja: " & Loja
                Application.DoEvents()

                ' Only date and store are passed, and the date is Now.Date, so it has no time
                ' part.
                sql = "EXECUTE Folha_Inventario_Insert_Registro_GERAL " & Util.Data.banco(CStr(Now.Date), False) & "," & Util.Numero.banco(Loja, False)

                ' A failing store stops the loop and returns False before the ini date is written.
                ' The next call therefore repeats the whole run, including stores that already
                ' succeeded.
                If DBUtil.QueryExecuteBD(cnn, sql, False, False, False) = False Then
                    MsgBox("Erro ao atualizar Folha de Inventário Geral !", vbCritical, paf_nome)
                    Return Result
                End If

                ' Progress is the share of stores finished: with 4 stores, i runs 0 to 3 and the
                ' bar reads 25, 50, 75 and then 100.
                If ((i + 1) / rs.Tables(0).Rows.Count * 100) <= 100 Then
                    pBarFolha_Inventario.pBar.Value = CInt(100 * ((i + 1) / rs.Tables(0).Rows.Count))
                    Application.DoEvents()
                End If

            Next

            ' The date is written only after every store has succeeded.
            Me.WriteConfig("Inventario", "Data Ultima Folha Inventario", CStr(Now.Date), "C:\ms\sellerionet\sellerionet.ini")

            Result = True

        Catch ex As Exception

            ' A duplicate key error is taken as another computer having already built today's
            ' rows, so the date is recorded and an informational message replaces the error;
            ' Result stays False in this case.
            If InStr(ex.Message, "Cannot insert duplicate key in object") > 0 Then

                Me.WriteConfig("Inventario", "Data Ultima Folha Inventario", CStr(Now.Date), "C:\ms\sellerionet\sellerionet.ini")
                MsgBox("Folha de Inventário já atualizada por outro computador !", vbInformation, paf_nome)

            Else
                MsgBox(ex.Message)

            End If

        Finally

            ' The form is hidden and closed only when FLI is on, since with FLI off the method
            ' returned before Show. It is disposed of in every case.
            If FLI = True Then

                pBarFolha_Inventario.Hide()
                pBarFolha_Inventario.Close()

            End If

            pBarFolha_Inventario.Dispose()
            pBarFolha_Inventario = Nothing

        End Try

        Return Result

    End Function


#End Region

End Class

End Namespace
