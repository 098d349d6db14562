' Runs one SQL statement and copies chosen columns of the first result row into the class's
' numbered Retorno fields, either through a remote web service or directly against SQL Server. The
' single method CampoOptional2 picks the route by TemWEB: the web route reads a DataSet returned
' by the service, and the local route reads a SqlDataReader from the shared clsConnection object
' or from a connection it opens itself. Both routes apply the same positional rule, CampoN into
' RetornoN, and skip blank names and NULL values. Both end at a label that releases what was
' opened. Failures are logged with elapsed time and reported through cErro, and the Boolean result
' tells whether a row was read or an empty result was accepted.
Imports System.Data.SqlClient
Imports Bematech.TerminalService
Imports System.Web.Script.Serialization
Imports ClassesSelleRioNet.Configuracoes
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Campo Optional"
    ''' <summary>
    ''' Returns True when the statement ran and either produced a row, or produced none while
    ''' IgualCampoBD is True. It returns False when no row came back and IgualCampoBD is False, or
    ''' when an exception was raised before the success flag was set. Callers read the results from
    ''' Retorno1 to Retorno60 afterwards, not from the return value. Campo1 is required but may be
    ''' blank; the other 59 names default to empty strings, so a caller names only the columns it
    ''' needs, in the slots whose Retorno fields it will read.
    ''' </summary>
    Public Function CampoOptional2(ByVal StringConnR As String, _
                                   ByVal Comando As String, _
                                   ByVal TemWEB As Boolean, _
                                   ByVal IgualCampoBD As Boolean, _
                                   ByVal Campo1 As String, _
                                   Optional ByVal Campo2 As String = "", Optional ByVal Campo3 As String = "", Optional ByVal Campo4 As String = "", Optional ByVal Campo5 As String = "", Optional ByVal Campo6 As String = "", Optional ByVal Campo7 As String = "", Optional ByVal Campo8 As String = "", Optional ByVal Campo9 As String = "", Optional ByVal Campo10 As String = "", Optional ByVal Campo11 As String = "", Optional ByVal Campo12 As String = "", Optional ByVal Campo13 As String = "", Optional ByVal Campo14 As String = "", Optional ByVal Campo15 As String = "", Optional ByVal Campo16 As String = "", Optional ByVal Campo17 As String = "", Optional ByVal Campo18 As String = "", Optional ByVal Campo19 As String = "", Optional ByVal Campo20 As String = "", Optional ByVal Campo21 As String = "", Optional ByVal Campo22 As String = "", Optional ByVal Campo23 As String = "", Optional ByVal Campo24 As String = "", Optional ByVal Campo25 As String = "", Optional ByVal Campo26 As String = "", Optional ByVal Campo27 As String = "", Optional ByVal Campo28 As String = "", Optional ByVal Campo29 As String = "", Optional ByVal Campo30 As String = "",
                                   Optional ByVal Campo31 As String = "", Optional ByVal Campo32 As String = "", Optional ByVal Campo33 As String = "", Optional ByVal Campo34 As String = "", Optional ByVal Campo35 As String = "", Optional ByVal Campo36 As String = "", Optional ByVal Campo37 As String = "", Optional ByVal Campo38 As String = "", Optional ByVal Campo39 As String = "", Optional ByVal Campo40 As String = "", Optional ByVal Campo41 As String = "", Optional ByVal Campo42 As String = "", Optional ByVal Campo43 As String = "", Optional ByVal Campo44 As String = "", Optional ByVal Campo45 As String = "", Optional ByVal Campo46 As String = "", Optional ByVal Campo47 As String = "", Optional ByVal Campo48 As String = "", Optional ByVal Campo49 As String = "", Optional ByVal Campo50 As String = "", Optional ByVal Campo51 As String = "", Optional ByVal Campo52 As String = "", Optional ByVal Campo53 As String = "", Optional ByVal Campo54 As String = "", Optional ByVal Campo55 As String = "", Optional ByVal Campo56 As String = "", Optional ByVal Campo57 As String = "", Optional ByVal Campo58 As String = "", Optional ByVal Campo59 As String = "", Optional ByVal Campo60 As String = "") As Boolean

        ' Runs before any query work on every call, including calls that later fail; any Retorno
        ' field the code below does not write keeps whatever value it holds after this call.
        ZeraRetornos15()

        ' Declared without values so the cleanup code can test them for Nothing; Connection stays
        ' Nothing whenever the web route is taken or clsConnection is used.
        Dim Connection As SqlConnection
        Dim Command As SqlCommand
        Dim DataReader As SqlDataReader
        ' Starts as False so every early exit, through a GoTo or an exception, returns False
        ' unless the success assignment further down was already reached.
        CampoOptional2 = False
        ' Set here so the error log in the Catch has a start time on the web route, or when
        ' failure comes before the statement runs. The local route resets it just before
        ' execution, so there the logged time covers only the query. Example: a web call that
        ' fails after three seconds logs a TimeSpan of about three seconds counted from method
        ' entry.
        Dim DatahoraInicioScript As Date = Now
        Try
            ' TemWEB chooses the route: True sends Comando to the remote service and ignores
            ' StringConnR and clsConnection; False runs it against SQL Server.
            If TemWEB = True Then
                ' A new service proxy is created on each web call; nothing is kept between calls.
                Dim s As New ServicoWebRemoto1.Servico2

                Dim ds As DataSet = New DataSet()
                ' The service receives the user, password and store from Config plus the raw
                ' command text, and returns a DataSet. Only its first table and that table's first
                ' row are read, so extra rows are ignored. A Nothing result or one with no tables
                ' makes Tables(0) throw, which ends in the Catch with a False result.
                ds = s.Retorna_Selecao_1_18(Config.ConfigUserWEB, _
                                            Config.ConfigSenhaWEB, _
                                            Comando, _
                                            Config.ConfigLojaWEB)
                ' No row: with IgualCampoBD False the jump skips the success flag and the method
                ' returns False. With IgualCampoBD True it falls through to the flag and returns
                ' True with no Retorno field written, so callers that accept an empty result
                ' cannot rely on those fields being filled.
                If ds.Tables(0).Rows.Count = 0 Then
                    If IgualCampoBD = False Then
                        GoTo ProcLimpaAWEB
                    End If
                Else
                    ' Each block maps slot N to field N by position. Example: Campo1 = "Nome",
                    ' Campo2 blank and Campo3 = "Preco" fill Retorno1 from Nome and Retorno3 from
                    ' Preco, while Retorno2 is not touched. A name not present in the table makes
                    ' the DataRow indexer throw, which stops the copying midway: fields already
                    ' assigned keep their new values and the method returns False.
                    If Campo1 <> "" Then
                        ' A NULL column leaves the field as it was instead of storing DBNull, so
                        ' to the caller a NULL and an unnamed column look the same.
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo1)) Then
                            ' The column value arrives as Object and is converted to the field's
                            ' declared type on assignment; a value that cannot be converted throws
                            ' and ends in the Catch, like a missing column.
                            Retorno1 = ds.Tables(0).Rows(0)(Campo1)
                        End If
                    End If
                    ' Slot 2 onward works like slot 1; unused slots hold empty strings and cost
                    ' only a string comparison.
                    If Campo2 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo2)) Then
                            Retorno2 = ds.Tables(0).Rows(0)(Campo2)
                        End If
                    End If
                    ' The blocks are independent, so the same column name may appear in several
                    ' slots and then fills each matching Retorno field with the same value.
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
                    If Campo21 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo21)) Then
                            Retorno21 = ds.Tables(0).Rows(0)(Campo21)
                        End If
                    End If
                    If Campo22 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo22)) Then
                            Retorno22 = ds.Tables(0).Rows(0)(Campo22)
                        End If
                    End If
                    If Campo23 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo23)) Then
                            Retorno23 = ds.Tables(0).Rows(0)(Campo23)
                        End If
                    End If
                    If Campo24 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo24)) Then
                            Retorno24 = ds.Tables(0).Rows(0)(Campo24)
                        End If
                    End If
                    If Campo25 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo25)) Then
                            Retorno25 = ds.Tables(0).Rows(0)(Campo25)
                        End If
                    End If
                    If Campo26 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo26)) Then
                            Retorno26 = ds.Tables(0).Rows(0)(Campo26)
                        End If
                    End If
                    If Campo27 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo27)) Then
                            Retorno27 = ds.Tables(0).Rows(0)(Campo27)
                        End If
                    End If
                    If Campo28 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo28)) Then
                            Retorno28 = ds.Tables(0).Rows(0)(Campo28)
                        End If
                    End If
                    If Campo29 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo29)) Then
                            Retorno29 = ds.Tables(0).Rows(0)(Campo29)
                        End If
                    End If
                    If Campo30 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo30)) Then
                            Retorno30 = ds.Tables(0).Rows(0)(Campo30)
                        End If
                    End If
                    If Campo31 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo31)) Then
                            Retorno31 = ds.Tables(0).Rows(0)(Campo31)
                        End If
                    End If
                    If Campo32 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo32)) Then
                            Retorno32 = ds.Tables(0).Rows(0)(Campo32)
                        End If
                    End If
                    If Campo33 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo33)) Then
                            Retorno33 = ds.Tables(0).Rows(0)(Campo33)
                        End If
                    End If
                    If Campo34 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo34)) Then
                            Retorno34 = ds.Tables(0).Rows(0)(Campo34)
                        End If
                    End If
                    If Campo35 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo35)) Then
                            Retorno35 = ds.Tables(0).Rows(0)(Campo35)
                        End If
                    End If
                    If Campo36 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo36)) Then
                            Retorno36 = ds.Tables(0).Rows(0)(Campo36)
                        End If
                    End If
                    If Campo37 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo37)) Then
                            Retorno37 = ds.Tables(0).Rows(0)(Campo37)
                        End If
                    End If
                    If Campo38 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo38)) Then
                            Retorno38 = ds.Tables(0).Rows(0)(Campo38)
                        End If
                    End If
                    If Campo39 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo39)) Then
                            Retorno39 = ds.Tables(0).Rows(0)(Campo39)
                        End If
                    End If
                    If Campo40 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo40)) Then
                            Retorno40 = ds.Tables(0).Rows(0)(Campo40)
                        End If
                    End If
                    If Campo41 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo41)) Then
                            Retorno41 = ds.Tables(0).Rows(0)(Campo41)
                        End If
                    End If
                    If Campo42 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo42)) Then
                            Retorno42 = ds.Tables(0).Rows(0)(Campo42)
                        End If
                    End If
                    If Campo43 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo43)) Then
                            Retorno43 = ds.Tables(0).Rows(0)(Campo43)
                        End If
                    End If
                    If Campo44 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo44)) Then
                            Retorno44 = ds.Tables(0).Rows(0)(Campo44)
                        End If
                    End If
                    If Campo45 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo45)) Then
                            Retorno45 = ds.Tables(0).Rows(0)(Campo45)
                        End If
                    End If
                    If Campo46 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo46)) Then
                            Retorno46 = ds.Tables(0).Rows(0)(Campo46)
                        End If
                    End If
                    If Campo47 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo47)) Then
                            Retorno47 = ds.Tables(0).Rows(0)(Campo47)
                        End If
                    End If
                    If Campo48 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo48)) Then
                            Retorno48 = ds.Tables(0).Rows(0)(Campo48)
                        End If
                    End If
                    If Campo49 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo49)) Then
                            Retorno49 = ds.Tables(0).Rows(0)(Campo49)
                        End If
                    End If
                    If Campo50 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo50)) Then
                            Retorno50 = ds.Tables(0).Rows(0)(Campo50)
                        End If
                    End If
                    If Campo51 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo51)) Then
                            Retorno51 = ds.Tables(0).Rows(0)(Campo51)
                        End If
                    End If
                    If Campo52 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo52)) Then
                            Retorno52 = ds.Tables(0).Rows(0)(Campo52)
                        End If
                    End If
                    If Campo53 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo53)) Then
                            Retorno53 = ds.Tables(0).Rows(0)(Campo53)
                        End If
                    End If
                    If Campo54 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo54)) Then
                            Retorno54 = ds.Tables(0).Rows(0)(Campo54)
                        End If
                    End If
                    If Campo55 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo55)) Then
                            Retorno55 = ds.Tables(0).Rows(0)(Campo55)
                        End If
                    End If
                    If Campo56 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo56)) Then
                            Retorno56 = ds.Tables(0).Rows(0)(Campo56)
                        End If
                    End If
                    If Campo57 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo57)) Then
                            Retorno57 = ds.Tables(0).Rows(0)(Campo57)
                        End If
                    End If
                    If Campo58 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo58)) Then
                            Retorno58 = ds.Tables(0).Rows(0)(Campo58)
                        End If
                    End If
                    If Campo59 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo59)) Then
                            Retorno59 = ds.Tables(0).Rows(0)(Campo59)
                        End If
                    End If
                    ' Campo60 is the last slot; nothing here loops over the row's columns, so at
                    ' most 60 columns can be copied in one call.
                    If Campo60 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0)(Campo60)) Then
                            Retorno60 = ds.Tables(0).Rows(0)(Campo60)
                        End If
                    End If
                End If
                ' Reached after copying, or after an empty result when IgualCampoBD is True. It is
                ' set before the DataSet is disposed, so a failure while disposing still returns
                ' True.
                CampoOptional2 = True

' Target of the empty-result jump. Both the success path and the jump pass through here, so the
' DataSet is disposed on either path.
ProcLimpaAWEB:
                If ds IsNot Nothing Then
                    ds.Dispose()
                End If
            Else

                ' A non-Nothing clsConnection takes priority over StringConnR. Its DataReader
                ' method runs Comando, and this method neither opens that object's connection nor
                ' logs the command or its timing on this branch.
                If Not IsNothing(clsConnection) Then
                    DataReader = clsConnection.DataReader(Comando)
                Else
                    ' Otherwise a connection is built from StringConnR and owned by this call; it
                    ' is closed at ProcFecha or in the Catch.
                    Connection = New SqlConnection(StringConnR)
                    Command = New SqlCommand(Comando, Connection)
                    ' A CommandTimeout of 0 makes ADO.NET wait indefinitely for the statement, so
                    ' a slow query blocks this call instead of raising a timeout.
                    Command.CommandTimeout = 0
                    ' Opening before logging means a failed connection is not recorded by GravaLog
                    ' here. The Catch logs only the elapsed time with ERRO, while cErro receives
                    ' the command text.
                    Connection.Open()

                    ' The command text is logged before execution, so it is on record even if
                    ' ExecuteReader fails.
                    GravaLog(Comando, True, False)

                    ' Restarting the clock here makes both the OK line and any error line from
                    ' ExecuteReader onward measure from execution rather than from method entry.
                    DatahoraInicioScript = Now
                    DataReader = Command.ExecuteReader
                    ' Written only on this branch, so the clsConnection route writes no timing
                    ' line on success, though the Catch still writes one on error.
                    GravaLog("Tempo:" & Date.Now.Subtract(DatahoraInicioScript).ToString & ";OK", False, True)
                End If


                ' Read advances to the first row; as on the web route, only one row is copied and
                ' any further rows are left unread when the reader is closed.
                If DataReader.Read = False Then
                    ' Same empty-result rule as the web route: GoTo ProcFecha skips the success
                    ' flag for a False result, while IgualCampoBD True continues to the flag and
                    ' returns True without writing any Retorno field.
                    If IgualCampoBD = False Then
                        GoTo ProcFecha
                    End If
                Else
                    ' The mapping mirrors the web route slot by slot, so both lists must change
                    ' together for the two routes to fill the same fields. The reader indexer
                    ' throws for a column name not in the result, leaving earlier fields written
                    ' and sending control to the Catch.
                    If Campo1 <> "" Then
                        ' DBNull values are skipped here too, so the field keeps its prior value.
                        If Not IsDBNull(DataReader(Campo1)) Then
                            Retorno1 = DataReader(Campo1)
                        End If
                    End If
                    If Campo2 <> "" Then
                        If Not IsDBNull(DataReader(Campo2)) Then
                            Retorno2 = DataReader(Campo2)
                        End If
                    End If
                    If Campo3 <> "" Then
                        If Not IsDBNull(DataReader(Campo3)) Then
                            Retorno3 = DataReader(Campo3)
                        End If
                    End If
                    If Campo4 <> "" Then
                        If Not IsDBNull(DataReader(Campo4)) Then
                            Retorno4 = DataReader(Campo4)
                        End If
                    End If
                    If Campo5 <> "" Then
                        If Not IsDBNull(DataReader(Campo5)) Then
                            Retorno5 = DataReader(Campo5)
                        End If
                    End If
                    If Campo6 <> "" Then
                        If Not IsDBNull(DataReader(Campo6)) Then
                            Retorno6 = DataReader(Campo6)
                        End If
                    End If
                    If Campo7 <> "" Then
                        If Not IsDBNull(DataReader(Campo7)) Then
                            Retorno7 = DataReader(Campo7)
                        End If
                    End If
                    If Campo8 <> "" Then
                        If Not IsDBNull(DataReader(Campo8)) Then
                            Retorno8 = DataReader(Campo8)
                        End If
                    End If
                    If Campo9 <> "" Then
                        If Not IsDBNull(DataReader(Campo9)) Then
                            Retorno9 = DataReader(Campo9)
                        End If
                    End If
                    If Campo10 <> "" Then
                        If Not IsDBNull(DataReader(Campo10)) Then
                            Retorno10 = DataReader(Campo10)
                        End If
                    End If
                    If Campo11 <> "" Then
                        If Not IsDBNull(DataReader(Campo11)) Then
                            Retorno11 = DataReader(Campo11)
                        End If
                    End If
                    If Campo12 <> "" Then
                        If Not IsDBNull(DataReader(Campo12)) Then
                            Retorno12 = DataReader(Campo12)
                        End If
                    End If
                    If Campo13 <> "" Then
                        If Not IsDBNull(DataReader(Campo13)) Then
                            Retorno13 = DataReader(Campo13)
                        End If
                    End If
                    If Campo14 <> "" Then
                        If Not IsDBNull(DataReader(Campo14)) Then
                            Retorno14 = DataReader(Campo14)
                        End If
                    End If
                    If Campo15 <> "" Then
                        If Not IsDBNull(DataReader(Campo15)) Then
                            Retorno15 = DataReader(Campo15)
                        End If
                    End If
                    If Campo16 <> "" Then
                        If Not IsDBNull(DataReader(Campo16)) Then
                            Retorno16 = DataReader(Campo16)
                        End If
                    End If
                    If Campo17 <> "" Then
                        If Not IsDBNull(DataReader(Campo17)) Then
                            Retorno17 = DataReader(Campo17)
                        End If
                    End If
                    If Campo18 <> "" Then
                        If Not IsDBNull(DataReader(Campo18)) Then
                            Retorno18 = DataReader(Campo18)
                        End If
                    End If
                    If Campo19 <> "" Then
                        If Not IsDBNull(DataReader(Campo19)) Then
                            Retorno19 = DataReader(Campo19)
                        End If
                    End If
                    If Campo20 <> "" Then
                        If Not IsDBNull(DataReader(Campo20)) Then
                            Retorno20 = DataReader(Campo20)
                        End If
                    End If
                    If Campo21 <> "" Then
                        If Not IsDBNull(DataReader(Campo21)) Then
                            Retorno21 = DataReader(Campo21)
                        End If
                    End If
                    If Campo22 <> "" Then
                        If Not IsDBNull(DataReader(Campo22)) Then
                            Retorno22 = DataReader(Campo22)
                        End If
                    End If
                    If Campo23 <> "" Then
                        If Not IsDBNull(DataReader(Campo23)) Then
                            Retorno23 = DataReader(Campo23)
                        End If
                    End If
                    If Campo24 <> "" Then
                        If Not IsDBNull(DataReader(Campo24)) Then
                            Retorno24 = DataReader(Campo24)
                        End If
                    End If
                    If Campo25 <> "" Then
                        If Not IsDBNull(DataReader(Campo25)) Then
                            Retorno25 = DataReader(Campo25)
                        End If
                    End If
                    If Campo26 <> "" Then
                        If Not IsDBNull(DataReader(Campo26)) Then
                            Retorno26 = DataReader(Campo26)
                        End If
                    End If
                    If Campo27 <> "" Then
                        If Not IsDBNull(DataReader(Campo27)) Then
                            Retorno27 = DataReader(Campo27)
                        End If
                    End If
                    If Campo28 <> "" Then
                        If Not IsDBNull(DataReader(Campo28)) Then
                            Retorno28 = DataReader(Campo28)
                        End If
                    End If
                    If Campo29 <> "" Then
                        If Not IsDBNull(DataReader(Campo29)) Then
                            Retorno29 = DataReader(Campo29)
                        End If
                    End If
                    If Campo30 <> "" Then
                        If Not IsDBNull(DataReader(Campo30)) Then
                            Retorno30 = DataReader(Campo30)
                        End If
                    End If
                    If Campo31 <> "" Then
                        If Not IsDBNull(DataReader(Campo31)) Then
                            Retorno31 = DataReader(Campo31)
                        End If
                    End If
                    If Campo32 <> "" Then
                        If Not IsDBNull(DataReader(Campo32)) Then
                            Retorno32 = DataReader(Campo32)
                        End If
                    End If
                    If Campo33 <> "" Then
                        If Not IsDBNull(DataReader(Campo33)) Then
                            Retorno33 = DataReader(Campo33)
                        End If
                    End If
                    If Campo34 <> "" Then
                        If Not IsDBNull(DataReader(Campo34)) Then
                            Retorno34 = DataReader(Campo34)
                        End If
                    End If
                    If Campo35 <> "" Then
                        If Not IsDBNull(DataReader(Campo35)) Then
                            Retorno35 = DataReader(Campo35)
                        End If
                    End If
                    If Campo36 <> "" Then
                        If Not IsDBNull(DataReader(Campo36)) Then
                            Retorno36 = DataReader(Campo36)
                        End If
                    End If
                    If Campo37 <> "" Then
                        If Not IsDBNull(DataReader(Campo37)) Then
                            Retorno37 = DataReader(Campo37)
                        End If
                    End If
                    If Campo38 <> "" Then
                        If Not IsDBNull(DataReader(Campo38)) Then
                            Retorno38 = DataReader(Campo38)
                        End If
                    End If
                    If Campo39 <> "" Then
                        If Not IsDBNull(DataReader(Campo39)) Then
                            Retorno39 = DataReader(Campo39)
                        End If
                    End If
                    If Campo40 <> "" Then
                        If Not IsDBNull(DataReader(Campo40)) Then
                            Retorno40 = DataReader(Campo40)
                        End If
                    End If
                    If Campo41 <> "" Then
                        If Not IsDBNull(DataReader(Campo41)) Then
                            Retorno41 = DataReader(Campo41)
                        End If
                    End If
                    If Campo42 <> "" Then
                        If Not IsDBNull(DataReader(Campo42)) Then
                            Retorno42 = DataReader(Campo42)
                        End If
                    End If
                    If Campo43 <> "" Then
                        If Not IsDBNull(DataReader(Campo43)) Then
                            Retorno43 = DataReader(Campo43)
                        End If
                    End If
                    If Campo44 <> "" Then
                        If Not IsDBNull(DataReader(Campo44)) Then
                            Retorno44 = DataReader(Campo44)
                        End If
                    End If
                    If Campo45 <> "" Then
                        If Not IsDBNull(DataReader(Campo45)) Then
                            Retorno45 = DataReader(Campo45)
                        End If
                    End If
                    If Campo46 <> "" Then
                        If Not IsDBNull(DataReader(Campo46)) Then
                            Retorno46 = DataReader(Campo46)
                        End If
                    End If
                    If Campo47 <> "" Then
                        If Not IsDBNull(DataReader(Campo47)) Then
                            Retorno47 = DataReader(Campo47)
                        End If
                    End If
                    If Campo48 <> "" Then
                        If Not IsDBNull(DataReader(Campo48)) Then
                            Retorno48 = DataReader(Campo48)
                        End If
                    End If
                    If Campo49 <> "" Then
                        If Not IsDBNull(DataReader(Campo49)) Then
                            Retorno49 = DataReader(Campo49)
                        End If
                    End If
                    If Campo50 <> "" Then
                        If Not IsDBNull(DataReader(Campo50)) Then
                            Retorno50 = DataReader(Campo50)
                        End If
                    End If
                    If Campo51 <> "" Then
                        If Not IsDBNull(DataReader(Campo51)) Then
                            Retorno51 = DataReader(Campo51)
                        End If
                    End If
                    If Campo52 <> "" Then
                        If Not IsDBNull(DataReader(Campo52)) Then
                            Retorno52 = DataReader(Campo52)
                        End If
                    End If
                    If Campo53 <> "" Then
                        If Not IsDBNull(DataReader(Campo53)) Then
                            Retorno53 = DataReader(Campo53)
                        End If
                    End If
                    If Campo54 <> "" Then
                        If Not IsDBNull(DataReader(Campo54)) Then
                            Retorno54 = DataReader(Campo54)
                        End If
                    End If
                    If Campo55 <> "" Then
                        If Not IsDBNull(DataReader(Campo55)) Then
                            Retorno55 = DataReader(Campo55)
                        End If
                    End If
                    If Campo56 <> "" Then
                        If Not IsDBNull(DataReader(Campo56)) Then
                            Retorno56 = DataReader(Campo56)
                        End If
                    End If
                    If Campo57 <> "" Then
                        If Not IsDBNull(DataReader(Campo57)) Then
                            Retorno57 = DataReader(Campo57)
                        End If
                    End If
                    If Campo58 <> "" Then
                        If Not IsDBNull(DataReader(Campo58)) Then
                            Retorno58 = DataReader(Campo58)
                        End If
                    End If
                    If Campo59 <> "" Then
                        If Not IsDBNull(DataReader(Campo59)) Then
                            Retorno59 = DataReader(Campo59)
                        End If
                    End If
                    ' Last slot of this route; as on the web route, at most 60 columns can be
                    ' copied in one call.
                    If Campo60 <> "" Then
                        If Not IsDBNull(DataReader(Campo60)) Then
                            Retorno60 = DataReader(Campo60)
                        End If
                    End If
                End If
                ' Set before cleanup, so an exception raised while closing the reader or
                ' connection still returns True even though the Catch logs an error.
                CampoOptional2 = True
' Both the success path and the empty-result jump reach this label, so the reader is closed on
' each.
ProcFecha:
                ' The reader is closed whether it came from clsConnection or from this method's
                ' own command.
                If DataReader.IsClosed = False Then
                    DataReader.Close()
                End If
                ' Only a connection created by this call is closed; one behind clsConnection is
                ' left to its owner, and Connection is Nothing on that path.
                If IsNothing(clsConnection) Then
                    If Connection.State = ConnectionState.Open Then
                        Connection.Close()
                    End If
                End If
            End If
        Catch Ex As Exception
            ' Elapsed time is counted from DatahoraInicioScript: from method entry on the web
            ' route and for failures before execution, and from the start of execution after that.
            GravaLog("Tempo:" & Date.Now.Subtract(DatahoraInicioScript).ToString & ";ERRO", False, True)
            ' Repeats the ProcFecha cleanup only for a connection this call opened; when
            ' clsConnection was used, the reader it returned is not closed on this path.
            If IsNothing(clsConnection) AndAlso Connection IsNot Nothing Then
                If DataReader IsNot Nothing AndAlso DataReader.IsClosed = False Then
                    DataReader.Close()
                End If
                ' Close is called without a state check; in ADO.NET, closing a connection that
                ' never opened or is already closed does not throw.
                Connection.Close()
            End If
            ' Called on every failure before the error is reported, whichever route failed.
            KeyBloqueado(False)
            ' A WebException from the remote service is logged and then followed by a modal
            ' critical message box that asks the user to check the network settings, titled with
            ' Config.paf_nome. The fourth GravaLogErro argument is False on this branch and True
            ' for every other exception type.
            If TypeOf Ex Is System.Net.WebException Then
                cErro.GravaLogErro(Ex, Me, "Comando: " & Comando, False)
                MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
            Else
                ' SQL errors, missing column names, failed conversions and a service result
                ' without a first table all end here.
                cErro.GravaLogErro(Ex, Me, "Comando: " & Comando, True)
            End If
        End Try
    End Function

#End Region

End Class
End Namespace
