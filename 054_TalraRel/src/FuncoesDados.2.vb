' Reads one row of a query into the shared ComCLS return slots, either through a web-service
' DataSet or directly from SQL Server. It also fits text and prices into fixed layouts.
' CampoOptionalBDMaster is the only routine here that touches data. The caller passes a command
' and up to thirty column names, then reads the values back from ComCLS.Retorno1 through
' Retorno30, so a later call writes to the same slots. Formata_Texto_Espacos pads or cuts text to
' a fixed width. The two FormataPreco overloads rewrite a numeric string with a chosen count of
' decimals, and the shorter one delegates to the longer.
Imports TalraRel.WebReferenceTELSAREX
Imports ClassesDraveDex

Imports System.Data.SqlClient
Imports RenroNex

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Returns True when the command yields a row, or when it yields none and IgualCampoBD is True.
    ''' It returns False for an empty result without IgualCampoBD and for any exception. Only the
    ''' first row is used: for each non-empty CampoN, that column's value is copied into
    ''' ComCLS.RetornoN. An empty name or a NULL value leaves that slot untouched. TemWEB selects
    ''' the web-service path, and StringConnR is read only when TemWEB is False.
    ''' </summary>
    Function CampoOptionalBDMaster(ByVal StringConnR As String, ByVal Comando As String, ByVal TemWEB As Boolean, ByVal IgualCampoBD As Boolean,
                                   ByVal Campo1 As String, Optional ByVal Campo2 As String = "", Optional ByVal Campo3 As String = "",
                                   Optional ByVal Campo4 As String = "", Optional ByVal Campo5 As String = "", Optional ByVal Campo6 As String = "",
                                   Optional ByVal Campo7 As String = "", Optional ByVal Campo8 As String = "", Optional ByVal Campo9 As String = "",
                                   Optional ByVal Campo10 As String = "", Optional ByVal Campo11 As String = "", Optional ByVal Campo12 As String = "",
                                   Optional ByVal Campo13 As String = "", Optional ByVal Campo14 As String = "", Optional ByVal Campo15 As String = "",
                                   Optional ByVal Campo16 As String = "", Optional ByVal Campo17 As String = "", Optional ByVal Campo18 As String = "",
                                   Optional ByVal Campo19 As String = "", Optional ByVal Campo20 As String = "", Optional ByVal Campo21 As String = "",
                                   Optional ByVal Campo22 As String = "", Optional ByVal Campo23 As String = "", Optional ByVal Campo24 As String = "",
                                   Optional ByVal Campo25 As String = "", Optional ByVal Campo26 As String = "", Optional ByVal Campo27 As String = "",
                                   Optional ByVal Campo28 As String = "", Optional ByVal Campo29 As String = "", Optional ByVal Campo30 As String = "") As Boolean
        Dim Testou As Boolean

        Testou = False
        ' Runs before either path, so it precedes every write to the Retorno slots below.
        ComCLS.ZeraRetornos15()
        Dim DaConn As SqlConnection = Nothing
        Try
            If TemWEB Then
                Dim ds As New DataSet
                ' The command text goes to the web service together with fixed extra arguments,
                ' and the rows are read from the first table of the DataSet it returns.
                ds = UsarTELSAREX.RetornaDataset(Comando, "masternet", "SENHA_SERVICO")

                ' With no rows, no slot is filled and IgualCampoBD decides the result.
                ' RetornaRetornoCamposWEB still sets Testou to True, while RetornaRetornoCampo
                ' jumps past that assignment and leaves it False.
                If ds.Tables(0).Rows.Count = 0 Then
                    If IgualCampoBD Then
                        GoTo RetornaRetornoCamposWEB
                    Else
                        GoTo RetornaRetornoCampo
                    End If
                Else
                    ' Each of the thirty blocks reads row 0 only. A name that is not a column of
                    ' the table throws and lands in the Catch. Slots filled by earlier blocks keep
                    ' their new values while the function returns False.
                    If Campo1 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo1)) Then
                            ComCLS.Retorno1 = ds.Tables(0).Rows(0).Item(Campo1)
                        End If
                    End If
                    If Campo2 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo2)) Then
                            ComCLS.Retorno2 = ds.Tables(0).Rows(0).Item(Campo2)
                        End If
                    End If
                    If Campo3 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo3)) Then
                            ComCLS.Retorno3 = ds.Tables(0).Rows(0).Item(Campo3)
                        End If
                    End If
                    If Campo4 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo4)) Then
                            ComCLS.Retorno4 = ds.Tables(0).Rows(0).Item(Campo4)
                        End If
                    End If
                    If Campo5 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo5)) Then
                            ComCLS.Retorno5 = ds.Tables(0).Rows(0).Item(Campo5)
                        End If
                    End If
                    If Campo6 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo6)) Then
                            ComCLS.Retorno6 = ds.Tables(0).Rows(0).Item(Campo6)
                        End If
                    End If
                    If Campo7 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo7)) Then
                            ComCLS.Retorno7 = ds.Tables(0).Rows(0).Item(Campo7)
                        End If
                    End If
                    If Campo8 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo8)) Then
                            ComCLS.Retorno8 = ds.Tables(0).Rows(0).Item(Campo8)
                        End If
                    End If
                    If Campo9 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo9)) Then
                            ComCLS.Retorno9 = ds.Tables(0).Rows(0).Item(Campo9)
                        End If
                    End If
                    If Campo10 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo10)) Then
                            ComCLS.Retorno10 = ds.Tables(0).Rows(0).Item(Campo10)
                        End If
                    End If
                    If Campo11 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo11)) Then
                            ComCLS.Retorno11 = ds.Tables(0).Rows(0).Item(Campo11)
                        End If
                    End If
                    If Campo12 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo12)) Then
                            ComCLS.Retorno12 = ds.Tables(0).Rows(0).Item(Campo12)
                        End If
                    End If
                    If Campo13 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo13)) Then
                            ComCLS.Retorno13 = ds.Tables(0).Rows(0).Item(Campo13)
                        End If
                    End If
                    If Campo14 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo14)) Then
                            ComCLS.Retorno14 = ds.Tables(0).Rows(0).Item(Campo14)
                        End If
                    End If
                    If Campo15 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo15)) Then
                            ComCLS.Retorno15 = ds.Tables(0).Rows(0).Item(Campo15)
                        End If
                    End If
                    If Campo16 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo16)) Then
                            ComCLS.Retorno16 = ds.Tables(0).Rows(0).Item(Campo16)
                        End If
                    End If
                    If Campo17 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo17)) Then
                            ComCLS.Retorno17 = ds.Tables(0).Rows(0).Item(Campo17)
                        End If
                    End If
                    If Campo18 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo18)) Then
                            ComCLS.Retorno18 = ds.Tables(0).Rows(0).Item(Campo18)
                        End If
                    End If
                    If Campo19 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo19)) Then
                            ComCLS.Retorno19 = ds.Tables(0).Rows(0).Item(Campo19)
                        End If
                    End If
                    If Campo20 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo20)) Then
                            ComCLS.Retorno20 = ds.Tables(0).Rows(0).Item(Campo20)
                        End If
                    End If
                    If Campo21 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo21)) Then
                            ComCLS.Retorno21 = ds.Tables(0).Rows(0).Item(Campo21)
                        End If
                    End If
                    If Campo22 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo22)) Then
                            ComCLS.Retorno22 = ds.Tables(0).Rows(0).Item(Campo22)
                        End If
                    End If
                    If Campo23 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo23)) Then
                            ComCLS.Retorno23 = ds.Tables(0).Rows(0).Item(Campo23)
                        End If
                    End If
                    If Campo24 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo24)) Then
                            ComCLS.Retorno24 = ds.Tables(0).Rows(0).Item(Campo24)
                        End If
                    End If
                    If Campo25 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo25)) Then
                            ComCLS.Retorno25 = ds.Tables(0).Rows(0).Item(Campo25)
                        End If
                    End If
                    If Campo26 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo26)) Then
                            ComCLS.Retorno26 = ds.Tables(0).Rows(0).Item(Campo26)
                        End If
                    End If
                    If Campo27 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo27)) Then
                            ComCLS.Retorno27 = ds.Tables(0).Rows(0).Item(Campo27)
                        End If
                    End If
                    If Campo28 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo28)) Then
                            ComCLS.Retorno28 = ds.Tables(0).Rows(0).Item(Campo28)
                        End If
                    End If
                    If Campo29 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo29)) Then
                            ComCLS.Retorno29 = ds.Tables(0).Rows(0).Item(Campo29)
                        End If
                    End If
                    If Campo30 <> "" Then
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(Campo30)) Then
                            ComCLS.Retorno30 = ds.Tables(0).Rows(0).Item(Campo30)
                        End If
                    End If

' Reached after the thirty copies, or directly from the empty-result jump when IgualCampoBD is
' True.
RetornaRetornoCamposWEB:
                    Testou = True
RetornaRetornoCampo:
                End If
                ' Runs for both outcomes of the row check, since both labels fall through to here.
                If Not ds Is Nothing Then
                    ds.Dispose()
                End If
                ' Leaves the Try so the SQL path below never runs after a web lookup. The Finally
                ' still runs, and DaConn is still Nothing at that point.
                Exit Try
            End If
            ' Reached only when TemWEB is False.
            DaConn = New SqlConnection(StringConnR)
            Dim Dacmd As New SqlCommand(Comando, DaConn)
            ' A timeout of 0 lets the command run with no time limit.
            Dacmd.CommandTimeout = 0
            Dim DadrLeitor As SqlDataReader
            DaConn.Open()

            DadrLeitor = Dacmd.ExecuteReader()
            ' Read moves to the first row, and False means the result set is empty. The same
            ' IgualCampoBD rule as the web path then applies. Rows after the first are never read.
            If DadrLeitor.Read = False Then
                If IgualCampoBD Then
                    GoTo RetornaRetornoCampos2
                Else
                    GoTo RetornaRetornoCampo2
                End If
            End If

            ' Same copy rules as the web path, but each value comes from the reader's current row.
            ' An unknown column name makes the reader throw, which ends in the Catch with earlier
            ' slots already written.
            If Campo1 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo1)) Then
                    ComCLS.Retorno1 = DadrLeitor.Item(Campo1)
                End If
            End If
            If Campo2 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo2)) Then
                    ComCLS.Retorno2 = DadrLeitor.Item(Campo2)
                End If
            End If
            If Campo3 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo3)) Then
                    ComCLS.Retorno3 = DadrLeitor.Item(Campo3)
                End If
            End If
            If Campo4 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo4)) Then
                    ComCLS.Retorno4 = DadrLeitor.Item(Campo4)
                End If
            End If
            If Campo5 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo5)) Then
                    ComCLS.Retorno5 = DadrLeitor.Item(Campo5)
                End If
            End If
            If Campo6 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo6)) Then
                    ComCLS.Retorno6 = DadrLeitor.Item(Campo6)
                End If
            End If
            If Campo7 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo7)) Then
                    ComCLS.Retorno7 = DadrLeitor.Item(Campo7)
                End If
            End If
            If Campo8 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo8)) Then
                    ComCLS.Retorno8 = DadrLeitor.Item(Campo8)
                End If
            End If
            If Campo9 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo9)) Then
                    ComCLS.Retorno9 = DadrLeitor.Item(Campo9)
                End If
            End If
            If Campo10 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo10)) Then
                    ComCLS.Retorno10 = DadrLeitor.Item(Campo10)
                End If
            End If
            If Campo11 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo11)) Then
                    ComCLS.Retorno11 = DadrLeitor.Item(Campo11)
                End If
            End If
            If Campo12 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo12)) Then
                    ComCLS.Retorno12 = DadrLeitor.Item(Campo12)
                End If
            End If
            If Campo13 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo13)) Then
                    ComCLS.Retorno13 = DadrLeitor.Item(Campo13)
                End If
            End If
            If Campo14 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo14)) Then
                    ComCLS.Retorno14 = DadrLeitor.Item(Campo14)
                End If
            End If
            If Campo15 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo15)) Then
                    ComCLS.Retorno15 = DadrLeitor.Item(Campo15)
                End If
            End If
            If Campo16 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo16)) Then
                    ComCLS.Retorno16 = DadrLeitor.Item(Campo16)
                End If
            End If
            If Campo17 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo17)) Then
                    ComCLS.Retorno17 = DadrLeitor.Item(Campo17)
                End If
            End If
            If Campo18 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo18)) Then
                    ComCLS.Retorno18 = DadrLeitor.Item(Campo18)
                End If
            End If
            If Campo19 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo19)) Then
                    ComCLS.Retorno19 = DadrLeitor.Item(Campo19)
                End If
            End If
            If Campo20 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo20)) Then
                    ComCLS.Retorno20 = DadrLeitor.Item(Campo20)
                End If
            End If
            If Campo21 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo21)) Then
                    ComCLS.Retorno21 = DadrLeitor.Item(Campo21)
                End If
            End If
            If Campo22 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo22)) Then
                    ComCLS.Retorno22 = DadrLeitor.Item(Campo22)
                End If
            End If
            If Campo23 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo23)) Then
                    ComCLS.Retorno23 = DadrLeitor.Item(Campo23)
                End If
            End If
            If Campo24 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo24)) Then
                    ComCLS.Retorno24 = DadrLeitor.Item(Campo24)
                End If
            End If
            If Campo25 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo25)) Then
                    ComCLS.Retorno25 = DadrLeitor.Item(Campo25)
                End If
            End If
            If Campo26 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo26)) Then
                    ComCLS.Retorno26 = DadrLeitor.Item(Campo26)
                End If
            End If
            If Campo27 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo27)) Then
                    ComCLS.Retorno27 = DadrLeitor.Item(Campo27)
                End If
            End If
            If Campo28 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo28)) Then
                    ComCLS.Retorno28 = DadrLeitor.Item(Campo28)
                End If
            End If
            If Campo29 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo29)) Then
                    ComCLS.Retorno29 = DadrLeitor.Item(Campo29)
                End If
            End If
            If Campo30 <> "" Then
                If Not IsDBNull(DadrLeitor.Item(Campo30)) Then
                    ComCLS.Retorno30 = DadrLeitor.Item(Campo30)
                End If
            End If

' Reached after the copies, or from the empty-result jump when IgualCampoBD is True. The other
' empty-result jump lands one label lower and keeps Testou False.
RetornaRetornoCampos2:
            Testou = True
RetornaRetornoCampo2:

            ' Closes the reader and the connection on the normal path. On the exception path these
            ' lines are skipped, and the Finally closes the connection.
            If Not DadrLeitor.IsClosed Then DadrLeitor.Close()
            If DaConn.State = ConnectionState.Open Then DaConn.Close()

        Catch ex As Exception
            ' The error is shown in a message box and not rethrown, so the caller sees only False.
            ' The Retorno slots may be partly filled by then.
            MsgBox(ex.Message)
        Finally
            ' DaConn is Nothing on the web path and when the exception came before the connection
            ' was created, so the check avoids a null call. Otherwise this closes the connection
            ' whatever happened above.
            If DaConn IsNot Nothing Then DaConn.Close()
        End Try
        Return Testou
    End Function
    ''' <summary>
    ''' Fits Texto to exactly tamanho characters. Longer text keeps its first tamanho characters.
    ''' Shorter text is padded with spaces on the right for "Esquerda" or on the left for "Direita".
    ''' For example, "abc" with 5 and "Direita" gives "  abc", and "abcdef" with 4 gives "abcd".
    ''' </summary>
    Public Function Formata_Texto_Espacos(ByVal Texto As String, ByVal tamanho As Integer, ByVal Alinhamento As String) As String
        Dim NewTexto As String
        Try
            NewTexto = ""
            ' Mid keeps at most tamanho characters from position 1, so from here Texto is never
            ' longer than tamanho. A tamanho of 0 gives an empty Texto, which the next check
            ' returns as is. A negative tamanho makes Mid throw, and the Catch returns an empty
            ' string.
            Texto = Mid(Texto, 1, tamanho)
            ' Text that already fills the width is returned unchanged, whatever Alinhamento holds.
            If tamanho - Texto.Length = 0 Then
                NewTexto = Texto
            ElseIf tamanho - Texto.Length < 0 Then
                NewTexto = ""
            Else
                ' Any Alinhamento other than these two strings matches no Case, so text that needs
                ' padding comes back as the empty string assigned at the start. For example, "ab"
                ' with 4 and "Centro" gives "".
                Select Case Alinhamento
                    Case "Esquerda"
                        NewTexto = Texto & Space(tamanho - Texto.Length)
                    Case "Direita"
                        NewTexto = Space(tamanho - Texto.Length) & Texto
                End Select
            End If
        Catch ex As Exception
            ' Any failure gives an empty string rather than an exception, so callers cannot tell
            ' an error from a zero width.
            NewTexto = ""
        End Try
        Return NewTexto
    End Function

    ''' <summary>
    ''' Two decimals is the default precision.
    ''' </summary>
    Public Function FormataPreco(ByVal Preco As String) As String
        Return FormataPreco(Preco, 2)
    End Function
    ''' <summary>
    ''' Rewrites Preco with Decimais decimals. An empty Preco gives "0,00" whatever Decimais is. On
    ''' an exception, Str keeps what it held when the failure hit: Nothing if FormatNumber failed,
    ''' or the 11-decimal text if the trim failed.
    ''' </summary>
    Public Function FormataPreco(ByVal Preco As String, ByVal Decimais As Integer) As String
        Dim Str As String = Nothing
        Try
            If Preco <> "" Then
                ' FormatNumber parses the string as a number and writes it with 11 decimals, using
                ' the current culture's separators and digit grouping. Because the decimal part
                ' then has a fixed length, the trim below only cuts a set count of characters from
                ' the end. That cut truncates rather than rounds: with Decimais 2, "1,999" becomes
                ' "1,99900000000" and then "1,99". With Decimais 0, "12" becomes "12,00000000000",
                ' and 12 characters go, leaving "12".
                Str = FormatNumber(Preco, 11)
                ' Removes 11 - Decimais characters from the end, plus the separator when Decimais
                ' is 0. For "12,5" with Decimais 2, 9
                ' characters go and "12,50" remains. A Decimais above 11 asks for more than the
                ' string holds, and Mid then returns the whole string.
                Str = Mid(Str, 1, Str.Length - (11 - Decimais) - If(Decimais = 0, 1, 0))
            Else
                ' An empty input always gives two decimals, even when Decimais asks for another
                ' count.
                Str = "0,00"
            End If
        Catch ex As Exception
            ' Both error helpers run on any failure, the first with True as its extra argument.
            ' The function then still returns Str instead of throwing.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Str
    End Function

End Module
