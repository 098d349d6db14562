' Builds stored-procedure calls as comma-separated argument strings to insert, update and delete
' safe-movement records, fills DataTables from SQL Server queries, and forwards products for a
' sale screen to the print monitor. The cofre methods pass the connection string and TemWEB flag
' straight to QueryExecuteBD and return its Boolean. The insert also looks the new row up again by
' GUID and store before reporting success. ScreenViewImpresso reads the shared
' Config_Monitor_Imprimir_* flags to choose print sectors, asks Imprime_Monitor_Select_Produtos
' for the matching products, and hands each complete row to ScreenViewInsert. Every command string
' is positional, so its argument order must match the procedure's parameter list.
Imports System.Transactions
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.BancoDados.Util.DBUtil
Imports ClassesSelleRioNet.Configuracoes.Config
Imports Util.Conversoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Sends 33 positional arguments to Cofre_Movimento_Insert, in this order: three header values,
    ''' 25 Campo numbers, then history, finished flag, store, GUID and deleted flag. It returns True
    ''' only when the execute succeeds and the follow-up lookup by GUID and store also returns True.
    ''' Any other outcome, including an exception, leaves the result False.
    ''' </summary>
    Public Function CofreMovimentoInsert(ByVal StringConnR As String, ByVal TemWEB As Boolean, ByVal CaixaData As String, ByVal OperaçãoData As String, ByVal Operador As String, ByVal Campo_1_2 As String, ByVal Campo_1_4 As String, ByVal Campo_1_5 As String, ByVal Campo_1_14 As String, ByVal Campo_1_15 As String, ByVal Campo_1_17 As String, ByVal Campo_1_18 As String, ByVal Campo_2_4 As String, ByVal Campo_2_6 As String, ByVal Campo_3_2 As String, ByVal Campo_3_3 As String, ByVal Campo_3_4 As String, ByVal Campo_3_5 As String, ByVal Campo_3_6 As String, ByVal Campo_3_7 As String, ByVal Campo_3_8 As String, ByVal Campo_3_9 As String, ByVal Campo_3_10 As String, ByVal Campo_3_11 As String, ByVal Campo_4_1 As String, ByVal Campo_4_2 As String, ByVal Campo_4_3 As String, ByVal Campo_4_4 As String, ByVal Campo_4_5 As String, ByVal Campo_4_6 As String, ByVal arzHistorico As String, ByVal Finalizado As Boolean, ByVal arzLoja As String, ByVal GUID As String, ByVal arzDeletado As Boolean) As Boolean

        'cofre movimento insert -------------------'
        CofreMovimentoInsert = False
        Try
            Dim cmdCofre As String
            ' The procedure name is followed by a space. The first argument has no leading comma
            ' and every later one is prefixed with ",", so inserting a field means adding one line
            ' at the matching parameter position.
            cmdCofre = "Execute Cofre_Movimento_Insert "
            cmdCofre = cmdCofre & Converters.crtData(CaixaData)                 'Data Movimento
            cmdCofre = cmdCofre & "," & Converters.crtdtHora(OperaçãoData)      'Operação Data
            cmdCofre = cmdCofre & "," & Converters.crtTexto(Operador)           'Operador
            ' All 25 Campo_x_y values go through crtNumero, so callers must pass text that the
            ' numeric formatter accepts. Their order here, 1_2 through 4_6, is the procedure's
            ' order.
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_2)         '1 2
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_4)         '1 4
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_5)         '1 5
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_14)        '1 14
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_15)        '1 15
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_17)        '1 17
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_18)        '1 18
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_2_4)         '2 4
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_2_6)         '2 6
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_2)         '3 2
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_3)         '3 3
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_4)         '3 4
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_5)         '3 5
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_6)         '3 6
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_7)         '3 7
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_8)         '3 8
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_9)         '3 9
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_10)         '3 10
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_11)         '3 11
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_1)         '4 1
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_2)         '4 2
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_3)         '4 3
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_4)         '4 4
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_5)         '4 5
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_6)         '4 6
            ' Text fields use crtTexto and flags use crtBooleano, the same per-type formatting
            ' used in the update and delete calls.
            cmdCofre = cmdCofre & "," & Converters.crtTexto(arzHistorico)      'Histórico
            cmdCofre = cmdCofre & "," & Converters.crtBooleano(Finalizado)  'Finalizado
            cmdCofre = cmdCofre & "," & Converters.crtNumero(arzLoja)          'Nº Loja
            ' The caller-supplied GUID is written with the row so the lookup below can find this
            ' exact insert, since the control number is not known until the row exists.
            cmdCofre = cmdCofre & "," & Converters.crtTexto(GUID)          'Nº GUID
            cmdCofre = cmdCofre & "," & Converters.crtBooleano(arzDeletado)          'Deletado
            ' A failed execute returns False at once and skips the lookup. There is no transaction
            ' here, so nothing is undone by this method.
            If QueryExecuteBD(StringConnR, cmdCofre, TemWEB, True, False) = False Then
                CofreMovimentoInsert = False
                Exit Function
            End If
            ' Confirms the insert by selecting [Numero Controle] from [Movimentação Cofre] for the
            ' same GUID and store number. The method's True rests entirely on CampoOptional
            ' returning True for this query.
            If CampoOptional(StringConnR, "SELECT [Numero Controle] FROM [Movimentação Cofre] WHERE [GUID] = " & Converters.crtTexto(GUID) & " AND [Nº Loja] = " & Converters.crtNumero(arzLoja), TemWEB, False, "Numero Controle") = True Then
                CofreMovimentoInsert = True
            Else
                CofreMovimentoInsert = False
            End If
        Catch ex As Exception
            ' Exceptions from formatting or database calls are shown in a message box and are not
            ' rethrown. The function value stays False.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Opens a new SqlConnection from StringConnR for each call, runs Comando as plain SQL text and
    ''' returns the filled table. On any exception it logs through cErro.GravaLogErro, forwarding
    ''' mostrarMensagemErro, and returns Nothing, so callers must check for Nothing before reading
    ''' rows.
    ''' </summary>
    Function GetDataTable(ByVal StringConnR As String, ByVal Comando As String, Optional ByVal mostrarMensagemErro As Boolean = True) As DataTable

        'Declara a variavel de conexão com o banco de dados.
        Dim conn As SqlClient.SqlConnection = New SqlClient.SqlConnection(StringConnR)

        ' The Finally block below closes the connection on the success path, on the Return inside
        ' Try, and on the error path.
        Try

            'Abre conexão com o banco de dados.
            If Not conn.State = ConnectionState.Open Then
                ' A freshly constructed connection starts Closed, so in practice this Open always
                ' runs.
                conn.Open()
            End If

            'Executar o comando SQL 
            Dim sqlCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(Comando, conn)
            ' With CommandType.Text, Comando may be any SQL batch, including an "Execute ..."
            ' procedure call like those built elsewhere in this class.
            sqlCommand.CommandType = CommandType.Text

            'Definição do adapter para retorno do datatable.
            Dim sqlDataAdapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(sqlCommand)

            'Preenchimento do datatable.
            Dim dataTable As DataTable = New DataTable()
            ' Fill loads the rows of the command's first result set into dataTable. The table is
            ' disconnected, so it remains usable after the connection closes.
            sqlDataAdapter.Fill(dataTable)

            'Retorno da função.
            Return dataTable

        Catch ex As Exception
            ' The caller's mostrarMensagemErro is forwarded unchanged to the logger. Me is passed
            ' as the source object.
            cErro.GravaLogErro(ex, Me, "", mostrarMensagemErro)
            ' Returning Nothing on error lets callers tell an error apart from an empty result,
            ' which arrives as a DataTable with zero rows.
            Return Nothing
        Finally
            'Fecha conexão com o banco de dados.
            If Not conn.State = ConnectionState.Closed Then
                ' Finally runs even after Return dataTable, so the connection is already closed
                ' when the caller receives the table.
                conn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Sends 32 positional arguments to Cofre_Movimento_Update. The first 31 match the insert's
    ''' header, Campo, history, finished and store values, and NumeroControle comes last to identify
    ''' the row. Success is just QueryExecuteBD's result, with no confirming re-read as in the
    ''' insert.
    ''' </summary>
    Public Function CofreMovimentoUpdate(ByVal StringConnR As String, ByVal TemWEB As Boolean, ByVal CaixaData As String, ByVal OperaçãoData As String, ByVal Operador As String, ByVal Campo_1_2 As String, ByVal Campo_1_4 As String, ByVal Campo_1_5 As String, ByVal Campo_1_14 As String, ByVal Campo_1_15 As String, ByVal Campo_1_17 As String, ByVal Campo_1_18 As String, ByVal Campo_2_4 As String, ByVal Campo_2_6 As String, ByVal Campo_3_2 As String, ByVal Campo_3_3 As String, ByVal Campo_3_4 As String, ByVal Campo_3_5 As String, ByVal Campo_3_6 As String, ByVal Campo_3_7 As String, ByVal Campo_3_8 As String, ByVal Campo_3_9 As String, ByVal Campo_3_10 As String, ByVal Campo_3_11 As String, ByVal Campo_4_1 As String, ByVal Campo_4_2 As String, ByVal Campo_4_3 As String, ByVal Campo_4_4 As String, ByVal Campo_4_5 As String, ByVal Campo_4_6 As String, ByVal arzHistorico As String, ByVal Finalizado As Boolean, ByVal arzLoja As String, ByVal GUID As String, ByVal NumeroControle As String) As Boolean


        'cofre movimento update -------------------'
        CofreMovimentoUpdate = False
        Try

            Dim cmdCofre As String
            ' The order from CaixaData through arzLoja must stay in step with CofreMovimentoInsert
            ' and with the procedure's parameters.
            cmdCofre = "Execute Cofre_Movimento_Update "
            cmdCofre = cmdCofre & Converters.crtData(CaixaData)                 'Data Movimento
            cmdCofre = cmdCofre & "," & Converters.crtdtHora(OperaçãoData)      'Operação Data
            cmdCofre = cmdCofre & "," & Converters.crtTexto(Operador)           'Operador
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_2)         '1 2
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_4)         '1 4
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_5)         '1 5
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_14)        '1 14
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_15)        '1 15
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_17)        '1 17
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_1_18)        '1 18
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_2_4)         '2 4
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_2_6)         '2 6
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_2)         '3 2
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_3)         '3 3
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_4)         '3 4
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_5)         '3 5
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_6)         '3 6
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_7)         '3 7
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_8)         '3 8
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_9)         '3 9
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_10)         '3 10
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_3_11)         '3 11
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_1)         '4 1
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_2)         '4 2
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_3)         '4 3
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_4)         '4 4
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_5)         '4 5
            cmdCofre = cmdCofre & "," & Converters.crtNumero(Campo_4_6)         '4 6
            cmdCofre = cmdCofre & "," & Converters.crtTexto(arzHistorico)      'Histórico
            cmdCofre = cmdCofre & "," & Converters.crtBooleano(Finalizado)  'Finalizado
            cmdCofre = cmdCofre & "," & Converters.crtNumero(arzLoja)          'Nº Loja
            ' The control number is formatted as a number and closes the list. No comma follows,
            ' so a new trailing field needs its own "," prefix.
            cmdCofre = cmdCofre & "," & Converters.crtNumero(NumeroControle)
            ' The Boolean from QueryExecuteBD becomes the function result directly. Both branches
            ' assign it, so a False from the query overrides nothing.
            If QueryExecuteBD(StringConnR, cmdCofre, TemWEB, True, False) Then
                CofreMovimentoUpdate = True
            Else
                CofreMovimentoUpdate = False
            End If

        Catch ex As Exception
            ' As in the insert, exceptions are shown to the user and the result stays False.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Runs Cofre_Movimento_Delete with three arguments: control number, store number and the
    ''' deleted flag. It returns whatever QueryExecuteBD reports, or False after a displayed
    ''' exception.
    ''' </summary>
    Public Function CofreMovimentoDelete(ByVal StringConnR As String, ByVal TemWEB As Boolean, ByVal NumeroControle As String, ByVal arzLoja As String, ByVal arzDeletado As Boolean) As Boolean

        'delete ------------------------------------------'
        CofreMovimentoDelete = False
        Try

            ' The argument order is NumeroControle, arzLoja, arzDeletado. The flag is passed
            ' through to the procedure, and what it does with the row is decided there.
            If QueryExecuteBD(StringConnR, "Execute Cofre_Movimento_Delete " & Converters.crtNumero(NumeroControle) & "," & Converters.crtNumero(arzLoja) & "," & Converters.crtBooleano(arzDeletado), TemWEB, True, False) Then
                CofreMovimentoDelete = True
            Else
                CofreMovimentoDelete = False
            End If

        Catch ex As Exception
            ' Exceptions are shown and not rethrown, so the preset False is returned.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' First picks print sectors from TelaTP and the config flags. If at least one sector is
    ''' chosen, it fetches the products for those sectors and inserts each complete row into the
    ''' monitor through ScreenViewInsert. It returns True when no sector applies or every inserted
    ''' row succeeds. It returns False when the product query fails, at the first failing insert, or
    ''' after an exception.
    ''' </summary>
    Public Function ScreenViewImpresso(ByVal StringConnR As String, ByVal mEsa As String, ByVal terminal As String, ByVal TelaTP As String, ByVal recebimento As Boolean, ByVal loja As String, ByVal balcaoCupom As String, ByVal mesaEntrega As String, ByVal entregaCupom As String, ByVal RetiradaBalcao As Boolean, ByVal balcaoNome As String) As Boolean

        ' Command holds the Imprime_Monitor_Select_Produtos call built further down.
        Dim Command As String
        ' Set to True as soon as any one sector flag matches, and gates all of the database work
        ' below.
        Dim ImpDepertamento As Boolean = False
        ' Sector variables that no flag sets stay Nothing. They are still passed in their fixed
        ' slot of the product query.
        Dim View_Setor_BAR As String
        Dim View_Setor_COPA As String
        Dim View_Setor_COPA_2 As String
        Dim View_Setor_COPA_3 As String
        Dim View_Setor_COPA_4 As String
        Dim View_Setor_COPA_5 As String
        Dim View_Setor_COPA_6 As String
        Dim View_Setor_COPA_7 As String
        Dim View_Setor_COPA_8 As String
        Dim View_Setor_COPA_9 As String
        Dim View_Setor_COPA_10 As String
        Dim View_Setor_COZINHA As String
        Dim View_Setor_NENHUM As String
        ' Set from TelaTP, the config flags and recebimento once a sector is chosen.
        Dim ImprimeListaProdutos As Boolean

        ' Preset False so that an exception before the final assignment reports failure.
        ScreenViewImpresso = False

        Try

            ' A master flag per screen type must be True before its per-sector flags are read, and
            ' the screen name is compared case-insensitively. Example: TelaTP "MESA" with
            ' Config_Monitor_Imprimir_Mesa, _Bar and _Cozinha True gives View_Setor_BAR "BAR",
            ' View_Setor_COZINHA "COZINHA" and ImpDepertamento True, and the other sectors stay
            ' Nothing.
            If UCase(TelaTP) = UCase("Mesa") And Config_Monitor_Imprimir_Mesa = True Then
                If Config_Monitor_Imprimir_Mesa_Bar = True Then
                    View_Setor_BAR = "BAR"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa = True Then
                    View_Setor_COPA = "COPA"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa2 = True Then
                    View_Setor_COPA_2 = "COPA 2"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa3 = True Then
                    View_Setor_COPA_3 = "COPA 3"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Cozinha = True Then
                    View_Setor_COZINHA = "COZINHA"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Nenhum = True Then
                    View_Setor_NENHUM = "NENHUM"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa4 = True Then
                    View_Setor_COPA_4 = "COPA 4"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa5 = True Then
                    View_Setor_COPA_5 = "COPA 5"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa6 = True Then
                    View_Setor_COPA_6 = "COPA 6"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa7 = True Then
                    View_Setor_COPA_7 = "COPA 7"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa8 = True Then
                    View_Setor_COPA_8 = "COPA 8"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa9 = True Then
                    View_Setor_COPA_9 = "COPA 9"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Mesa_Copa10 = True Then
                    View_Setor_COPA_10 = "COPA 10"
                    ImpDepertamento = True
                End If
            End If

            ' The card screen is matched with or without the accent, because both spellings are
            ' tested after UCase.
            If (UCase(TelaTP) = UCase("Cartão") Or UCase(TelaTP) = UCase("Cartao")) And Config_Monitor_Imprimir_Cartao = True Then
                If Config_Monitor_Imprimir_Cartao_Bar = True Then
                    View_Setor_BAR = "BAR"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa = True Then
                    View_Setor_COPA = "COPA"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa2 = True Then
                    View_Setor_COPA_2 = "COPA 2"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa3 = True Then
                    View_Setor_COPA_3 = "COPA 3"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Cozinha = True Then
                    View_Setor_COZINHA = "COZINHA"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Nenhum = True Then
                    View_Setor_NENHUM = "NENHUM"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa4 = True Then
                    View_Setor_COPA_4 = "COPA 4"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa5 = True Then
                    View_Setor_COPA_5 = "COPA 5"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa6 = True Then
                    View_Setor_COPA_6 = "COPA 6"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa7 = True Then
                    View_Setor_COPA_7 = "COPA 7"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa8 = True Then
                    View_Setor_COPA_8 = "COPA 8"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa9 = True Then
                    View_Setor_COPA_9 = "COPA 9"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Cartao_Copa10 = True Then
                    View_Setor_COPA_10 = "COPA 10"
                    ImpDepertamento = True
                End If

            End If

            ' Unlike the exact matches, InStr tests for a substring, and it returns 0 when the
            ' text is absent. Any TelaTP containing "Balcão" or "Contingência", such as a longer
            ' counter screen name, uses the Balcao flags. Mesa, Cartão and Entrega need exact
            ' matches, so at most one of the four blocks applies per call.
            If (InStr(UCase(TelaTP), UCase("Balcão")) <> 0 Or InStr(UCase(TelaTP), UCase("Contingência")) <> 0) And Config_Monitor_Imprimir_Balcao = True Then
                If Config_Monitor_Imprimir_Balcao_Bar = True Then
                    View_Setor_BAR = "BAR"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa = True Then
                    View_Setor_COPA = "COPA"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa2 = True Then
                    View_Setor_COPA_2 = "COPA 2"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa3 = True Then
                    View_Setor_COPA_3 = "COPA 3"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Cozinha = True Then
                    View_Setor_COZINHA = "COZINHA"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Nenhum = True Then
                    View_Setor_NENHUM = "NENHUM"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa4 = True Then
                    View_Setor_COPA_4 = "COPA 4"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa5 = True Then
                    View_Setor_COPA_5 = "COPA 5"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa6 = True Then
                    View_Setor_COPA_6 = "COPA 6"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa7 = True Then
                    View_Setor_COPA_7 = "COPA 7"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa8 = True Then
                    View_Setor_COPA_8 = "COPA 8"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa9 = True Then
                    View_Setor_COPA_9 = "COPA 9"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Balcao_Copa10 = True Then
                    View_Setor_COPA_10 = "COPA 10"
                    ImpDepertamento = True
                End If

            End If

            ' This delivery block mirrors the others with the Config_Monitor_Imprimir_Entrega_*
            ' flags.
            If UCase(TelaTP) = UCase("Entrega") And Config_Monitor_Imprimir_Entrega = True Then
                If Config_Monitor_Imprimir_Entrega_Bar = True Then
                    View_Setor_BAR = "BAR"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa = True Then
                    View_Setor_COPA = "COPA"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa2 = True Then
                    View_Setor_COPA_2 = "COPA 2"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa3 = True Then
                    View_Setor_COPA_3 = "COPA 3"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Cozinha = True Then
                    View_Setor_COZINHA = "COZINHA"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Nenhum = True Then
                    View_Setor_NENHUM = "NENHUM"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa4 = True Then
                    View_Setor_COPA_4 = "COPA 4"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa5 = True Then
                    View_Setor_COPA_5 = "COPA 5"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa6 = True Then
                    View_Setor_COPA_6 = "COPA 6"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa7 = True Then
                    View_Setor_COPA_7 = "COPA 7"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa8 = True Then
                    View_Setor_COPA_8 = "COPA 8"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa9 = True Then
                    View_Setor_COPA_9 = "COPA 9"
                    ImpDepertamento = True
                End If
                If Config_Monitor_Imprimir_Entrega_Copa10 = True Then
                    View_Setor_COPA_10 = "COPA 10"
                    ImpDepertamento = True
                End If
            End If

            ' When no sector was selected, no query is made and the method falls through to return
            ' True.
            If ImpDepertamento = True Then

                ' The all-products flag is True only for TelaTP exactly "Entrega" or exactly
                ' "Balcão", when that screen's relaunch config is on and recebimento is False.
                ' Contingência and other screens that matched the Balcão substring get False here.
                If UCase(TelaTP) = UCase("Entrega") Then
                    If Config_Entrega_Imprimir_Todos_Produtos_Relancamento = True And recebimento = False Then
                        ImprimeListaProdutos = True
                    Else
                        ImprimeListaProdutos = False
                    End If
                ElseIf UCase(TelaTP) = UCase("Balcão") Then
                    If Config_Balcao_Imprimir_Todos_Produtos_Relancamento = True And recebimento = False Then
                        ImprimeListaProdutos = True
                    Else
                        ImprimeListaProdutos = False
                    End If
                Else
                    ImprimeListaProdutos = False
                End If

                Dim ImpObs As Boolean
                Dim ImpAgrup As Boolean
                Dim iwResp As Integer
                Dim dsImp As DataSet

                ' Reads the Observação key of the Monitor section from a fixed ini path. Only the
                ' exact string "1" enables observations, and any other value leaves ImpObs False.
                If ReadConfig("Monitor", "Observação", "0", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                    ImpObs = True
                Else
                    ImpObs = False
                End If

                ' Agrupado uses the same "1" test. The third argument here is "1" rather than "0".
                If ReadConfig("Monitor", "Agrupado", "1", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                    ImpAgrup = True
                Else
                    ImpAgrup = False
                End If

                'solicita os produtos para impressão
                Command = "Execute Imprime_Monitor_Select_Produtos "
                Command = Command & Converters.C_numCampo(mEsa, False)
                Command = Command & "," & Converters.C_numCampo(terminal, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_BAR, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_2, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_3, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COZINHA, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_NENHUM, False, 1, False)
                Command = Command & "," & Converters.C_numCampo(loja, False)
                ' The tenth argument is always the constant False.
                Command += "," & Converters.C_boolCampo(False, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_4, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_5, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_6, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_7, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_8, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_9, False, 1, False)
                Command = Command & "," & Converters.C_strCampo(View_Setor_COPA_10, False, 1, False)
                Command += "," & Converters.C_boolCampo(ImpObs, False)
                Command += "," & Converters.C_boolCampo(ImpAgrup, False)

                'inclui os produtos no monitor
                iwResp = 0
                ' RetornaConsulta is expected to fill dsImp from Command. If it reports False, the
                ' method returns False before any row is sent.
                If RetornaConsulta(dsImp, StringConnR, Command, False, True) = False Then
                    ScreenViewImpresso = False
                    Exit Function
                End If
                ' Rows of the first table are visited by index, so a zero-row result skips the
                ' loop and ends in True.
                For iwResp = 0 To dsImp.Tables(0).Rows.Count() - 1


                    ' A row is skipped silently when any of these seven columns is DBNull.
                    ' GuidVenda is not checked, and ToString turns a DBNull there into an empty
                    ' string.
                    If Not IsDBNull(dsImp.Tables(0).Rows(iwResp)("Código Produto")) And Not IsDBNull(dsImp.Tables(0).Rows(iwResp)("Nome Produto")) And Not IsDBNull(dsImp.Tables(0).Rows(iwResp)("Quantidade")) And Not IsDBNull(dsImp.Tables(0).Rows(iwResp)("Observação")) And Not IsDBNull(dsImp.Tables(0).Rows(iwResp)("Local Impressão")) And Not IsDBNull(dsImp.Tables(0).Rows(iwResp)("1/3")) And Not IsDBNull(dsImp.Tables(0).Rows(iwResp)("Contador Inteiros")) Then

                        ' Row values fill the product arguments, and the caller's cupom, mesa,
                        ' entrega, RetiradaBalcao and balcaoNome values are passed through
                        ' alongside constants 0 and False. The first insert that returns False
                        ' stops the loop with False, and rows already inserted stay in the
                        ' monitor.
                        If ScreenViewInsert(StringConnR, False, dsImp.Tables(0).Rows(iwResp)("Código Produto"), dsImp.Tables(0).Rows(iwResp)("Nome Produto"), dsImp.Tables(0).Rows(iwResp)("Quantidade"), dsImp.Tables(0).Rows(iwResp)("Observação"), balcaoCupom, 0, dsImp.Tables(0).Rows(iwResp)("Local Impressão"), False, mEsa, mesaEntrega, entregaCupom, RetiradaBalcao, balcaoNome, dsImp.Tables(0).Rows(iwResp)("1/3"), dsImp.Tables(0).Rows(iwResp)("Contador Inteiros"), False, dsImp.Tables(0).Rows(iwResp)("GuidVenda").ToString()) = False Then
                            ScreenViewImpresso = False
                            Exit Function
                        End If

                    End If

                Next

                ' Releases the dataset after every row has been sent.
                If Not dsImp Is Nothing Then
                    dsImp.Dispose()
                End If


            End If
            ' Reached both when no sector was selected and after every row was processed.
            ScreenViewImpresso = True

        Catch ex As Exception
            ' Exceptions are shown in a message box, and the preset False is returned.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Function


End Class
End Namespace
