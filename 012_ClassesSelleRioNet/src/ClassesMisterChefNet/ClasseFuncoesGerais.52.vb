' Fetches one record, either from a web service through ServicoWebRemoto1.Servico2 or from SQL
' Server through SqlClient or clsConnection, and spreads its columns over the Retorno1 to
' Retorno66 variables kept outside the method. Control runs ZeraRetornos15 first, then one branch
' fetches and copies, then both branches apply the same found rule to registroEncontrado and to
' the shared FTPFlexivel.ExisteRegistro flag before releasing what they hold. State shared with
' other code includes those Retorno variables, FTPFlexivel.ExisteRegistro, clsConnection, the web
' settings in Configuracoes.Config and the logs written by GravaLog and cErro. Failures inside the
' Try end in one Catch that logs and, for network errors only, shows a modal message, while a
' Finally closes the reader and connection when this method opened them.
Imports System.Net
Imports System.Data.SqlClient
Imports System.Management
Imports System.IO.Ports
Imports System.Data
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Runs Comando once and copies columns of the first row only into Retorno1 to Retorno66
    ''' (the closing importer, 047, passes names up to Campo102; past Campo66 there is no Retorno).
    ''' CampoN always feeds RetornoN by position. TemWEB picks the remote service. Otherwise the
    ''' query runs on clsConnection when that is set, or else on StringConnR. The Retorno values are
    ''' written in place rather than returned, so the next call replaces them and callers must read
    ''' them first. The result is True when a row came back, or when no row came back but
    ''' IgualCampoBD is True. It is False after any exception.
    ''' </summary>
    Public Function CampoOptional(ByVal StringConnR As String, ByVal Comando As String, Optional ByVal TemWEB As Boolean = False, Optional ByVal IgualCampoBD As Boolean = False, Optional ByVal Campo1 As String = "", Optional ByVal Campo2 As String = "", Optional ByVal Campo3 As String = "", Optional ByVal Campo4 As String = "",
                                      Optional ByVal Campo5 As String = "",
                                      Optional ByVal Campo6 As String = "",
                                      Optional ByVal Campo7 As String = "",
                                      Optional ByVal Campo8 As String = "",
                                      Optional ByVal Campo9 As String = "",
                                      Optional ByVal Campo10 As String = "",
                                      Optional ByVal Campo11 As String = "",
                                      Optional ByVal Campo12 As String = "",
                                      Optional ByVal Campo13 As String = "",
                                      Optional ByVal Campo14 As String = "",
                                      Optional ByVal Campo15 As String = "",
                                      Optional ByVal Campo16 As String = "",
                                      Optional ByVal Campo17 As String = "",
                                      Optional ByVal Campo18 As String = "",
                                      Optional ByVal Campo19 As String = "",
                                      Optional ByVal Campo20 As String = "",
                                      Optional ByVal Campo21 As String = "",
                                      Optional ByVal Campo22 As String = "",
                                      Optional ByVal Campo23 As String = "",
                                      Optional ByVal Campo24 As String = "",
                                      Optional ByVal Campo25 As String = "",
                                      Optional ByVal Campo26 As String = "",
                                      Optional ByVal Campo27 As String = "",
                                      Optional ByVal Campo28 As String = "",
                                      Optional ByVal Campo29 As String = "",
                                      Optional ByVal Campo30 As String = "",
                                      Optional ByVal Campo31 As String = "",
                                      Optional ByVal Campo32 As String = "",
                                      Optional ByVal Campo33 As String = "",
                                      Optional ByVal Campo34 As String = "",
                                      Optional ByVal Campo35 As String = "",
                                      Optional ByVal Campo36 As String = "",
                                      Optional ByVal Campo37 As String = "",
                                      Optional ByVal Campo38 As String = "",
                                      Optional ByVal Campo39 As String = "",
                                      Optional ByVal Campo40 As String = "",
                                      Optional ByVal Campo41 As String = "",
                                      Optional ByVal Campo42 As String = "",
                                      Optional ByVal Campo43 As String = "",
                                      Optional ByVal Campo44 As String = "",
                                      Optional ByVal Campo45 As String = "",
                                      Optional ByVal Campo46 As String = "",
                                      Optional ByVal Campo47 As String = "",
                                      Optional ByVal Campo48 As String = "",
                                      Optional ByVal Campo49 As String = "",
                                      Optional ByVal Campo50 As String = "",
                                      Optional ByVal Campo51 As String = "",
                                      Optional ByVal Campo52 As String = "",
                                      Optional ByVal Campo53 As String = "",
                                      Optional ByVal Campo54 As String = "",
                                      Optional ByVal Campo55 As String = "",
                                      Optional ByVal Campo56 As String = "",
                                      Optional ByVal Campo57 As String = "",
                                      Optional ByVal Campo58 As String = "",
                                      Optional ByVal Campo59 As String = "",
                                      Optional ByVal Campo60 As String = "",
                                      Optional ByVal Campo61 As String = "",
                                      Optional ByVal Campo62 As String = "",
                                      Optional ByVal Campo63 As String = "",
                                      Optional ByVal Campo64 As String = "",
                                      Optional ByVal Campo65 As String = "",
                                      Optional ByVal Campo66 As String = "",
                                      Optional ByVal Campo67 As String = "",
                                      Optional ByVal Campo68 As String = "",
                                      Optional ByVal Campo69 As String = "",
                                      Optional ByVal Campo70 As String = "",
                                      Optional ByVal Campo71 As String = "",
                                      Optional ByVal Campo72 As String = "",
                                      Optional ByVal Campo73 As String = "",
                                      Optional ByVal Campo74 As String = "",
                                      Optional ByVal Campo75 As String = "",
                                      Optional ByVal Campo76 As String = "",
                                      Optional ByVal Campo77 As String = "",
                                      Optional ByVal Campo78 As String = "",
                                      Optional ByVal Campo79 As String = "",
                                      Optional ByVal Campo80 As String = "",
                                      Optional ByVal Campo81 As String = "",
                                      Optional ByVal Campo82 As String = "",
                                      Optional ByVal Campo83 As String = "",
                                      Optional ByVal Campo84 As String = "",
                                      Optional ByVal Campo85 As String = "",
                                      Optional ByVal Campo86 As String = "",
                                      Optional ByVal Campo87 As String = "",
                                      Optional ByVal Campo88 As String = "",
                                      Optional ByVal Campo89 As String = "",
                                      Optional ByVal Campo90 As String = "",
                                      Optional ByVal Campo91 As String = "",
                                      Optional ByVal Campo92 As String = "",
                                      Optional ByVal Campo93 As String = "",
                                      Optional ByVal Campo94 As String = "",
                                      Optional ByVal Campo95 As String = "",
                                      Optional ByVal Campo96 As String = "",
                                      Optional ByVal Campo97 As String = "",
                                      Optional ByVal Campo98 As String = "",
                                      Optional ByVal Campo99 As String = "",
                                      Optional ByVal Campo100 As String = "",
                                      Optional ByVal Campo101 As String = "",
                                      Optional ByVal Campo102 As String = "") As Boolean

        ' inicia is taken at entry and replaced only just before ExecuteReader on the direct path.
        ' So the ERRO line in the Catch measures from method entry when the failure comes earlier,
        ' such as a web call or an Open that fails, and from the start of ExecuteReader when it
        ' comes later, copying time included. For example, a web call that fails after about 3
        ' seconds logs a Tempo of about 00:00:03 with no OK line before it.
        Dim inicia As Date = Now()
        ' dr and sqlConnR are declared outside the Try and start as Nothing so the Finally can
        ' test them. On the web path both stay Nothing, and the Finally then does nothing.
        Dim dr As SqlClient.SqlDataReader = Nothing
        ' sqlConnR stays Nothing when clsConnection supplies the reader, and that is how the
        ' Finally and the close step below know the connection is not this method's to close.
        Dim sqlConnR As SqlClient.SqlConnection = Nothing
        ' This stays False until every requested column has been copied. An exception partway
        ' through the copies therefore still returns False, even though some Retorno values were
        ' already overwritten.
        Dim registroEncontrado As Boolean = False

        ' This call sits before the Try, so it runs on every path and any exception it raises is
        ' not caught below. A Retorno skipped later because its name is blank or its value is
        ' DBNull keeps whatever this call leaves in it.
        ZeraRetornos15()


        ' The Try covers both the web and the direct path, so a failure in fetching, reading or
        ' copying lands in the same Catch and the method returns False instead of throwing to the
        ' caller.
        Try

            ' On the web path StringConnR and clsConnection are not read at all; the SQL text goes
            ' to the service as a string together with the configured user, password and store.
            If TemWEB Then


                ' A new service proxy is created on every call and is not kept between calls.
                Dim servico As New ServicoWebRemoto1.Servico2
                ' The service result replaces this DataSet. The check below reads only Tables(0),
                ' so a returned DataSet with no tables throws an IndexOutOfRangeException there
                ' and ends in the Catch with a False result.
                Dim dt As New DataSet
                ' marcaExiste starts True and drops to False only when no row came back and
                ' IgualCampoBD is False. For example, zero rows with IgualCampoBD True still
                ' returns True, and every Retorno keeps the value ZeraRetornos15 left.
                Dim marcaExiste As Boolean = True
                ' The user, password and store settings from Configuracoes.Config are sent
                ' together with the SQL text. A network failure here raises a WebException, which
                ' the Catch turns into the network warning.
                dt = servico.Retorna_Selecao_1_18(Configuracoes.Config.ConfigUserWEB, Configuracoes.Config.ConfigSenhaWEB, Comando, Configuracoes.Config.ConfigLojaWEB)
                ' Rows.Count is used as a condition, so any count above zero counts as found and
                ' only Rows(0) is read. With three rows, rows 1 and 2 are ignored. A Nothing
                ' result takes the Else branch, the same as an empty one.
                If Not dt Is Nothing AndAlso dt.Tables(0).Rows.Count Then
                    ' A blank name means the column is not requested, and the matching Retorno is
                    ' left alone. A name that is not in the table makes the DataRow indexer throw,
                    ' which stops the copying and goes to the Catch.
                    If Campo1 <> "" Then
                        ' Each check reads Rows(0)(Campo1) once for the DBNull test and again for
                        ' the copy, so the column is looked up by name twice. DataTable column
                        ' lookup by name ignores letter case unless two columns differ only by
                        ' case, so "codigo" and "CODIGO" find the same column.
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo1)) Then
                            ' The web path assigns the column value as it arrives, without
                            ' ToString, so what ends up in Retorno1 depends on its declared type.
                            ' The database path below always converts to text first. A change to
                            ' one path's conversion should be mirrored in the other, or the two
                            ' sources will hand back different values for the same column.
                            Retorno1 = dt.Tables(0).Rows(0)(Campo1)
                        End If
                    End If


                    ' Retorno2 to Retorno66 follow the same shape as Retorno1, each reading only
                    ' its own CampoN. A change to how one column is copied has to be repeated in
                    ' every block here and in the matching block on the database path.
                    If Campo2 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo2)) Then
                            Retorno2 = dt.Tables(0).Rows(0)(Campo2)
                        End If
                    End If

                    If Campo3 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo3)) Then
                            ' If the same name is given in two slots, such as Campo3 and Campo7
                            ' both naming one column, both Retorno3 and Retorno7 receive that
                            ' column's value; no block checks for repeated names.
                            Retorno3 = dt.Tables(0).Rows(0)(Campo3)
                        End If
                    End If

                    If Campo4 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo4)) Then
                            Retorno4 = dt.Tables(0).Rows(0)(Campo4)

                        End If
                    End If


                    ' Copies run in order from Retorno1 upward. If Campo5 names a column the table
                    ' lacks, Retorno1 to Retorno4 already hold the new row's values while Retorno5
                    ' onward keep what ZeraRetornos15 left, and the method returns False.
                    If Campo5 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo5)) Then
                            Retorno5 = dt.Tables(0).Rows(0)(Campo5)
                        End If
                    End If
                    If Campo6 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo6)) Then
                            Retorno6 = dt.Tables(0).Rows(0)(Campo6)
                        End If
                    End If
                    If Campo7 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo7)) Then
                            Retorno7 = dt.Tables(0).Rows(0)(Campo7)
                        End If
                    End If
                    If Campo8 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo8)) Then
                            Retorno8 = dt.Tables(0).Rows(0)(Campo8)
                        End If
                    End If
                    If Campo9 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo9)) Then
                            Retorno9 = dt.Tables(0).Rows(0)(Campo9)
                        End If
                    End If
                    ' Slots need not be filled in sequence. A call that passes only Campo10 by
                    ' name, leaving the earlier ones blank, fills only Retorno10, because each
                    ' block tests its own name and nothing else.
                    If Campo10 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo10)) Then
                            Retorno10 = dt.Tables(0).Rows(0)(Campo10)
                        End If
                    End If
                    If Campo11 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo11)) Then
                            Retorno11 = dt.Tables(0).Rows(0)(Campo11)
                        End If
                    End If
                    If Campo12 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo12)) Then
                            Retorno12 = dt.Tables(0).Rows(0)(Campo12)
                        End If
                    End If
                    If Campo13 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo13)) Then
                            Retorno13 = dt.Tables(0).Rows(0)(Campo13)
                        End If
                    End If
                    If Campo14 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo14)) Then
                            Retorno14 = dt.Tables(0).Rows(0)(Campo14)
                        End If
                    End If
                    If Campo15 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo15)) Then
                            Retorno15 = dt.Tables(0).Rows(0)(Campo15)
                        End If
                    End If
                    If Campo16 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo16)) Then
                            Retorno16 = dt.Tables(0).Rows(0)(Campo16)
                        End If
                    End If
                    If Campo17 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo17)) Then
                            Retorno17 = dt.Tables(0).Rows(0)(Campo17)
                        End If
                    End If
                    If Campo18 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo18)) Then
                            Retorno18 = dt.Tables(0).Rows(0)(Campo18)
                        End If
                    End If
                    If Campo19 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo19)) Then
                            Retorno19 = dt.Tables(0).Rows(0)(Campo19)
                        End If
                    End If
                    ' Only DBNull is skipped. A column holding an empty string or zero is not
                    ' DBNull, so it is copied and overwrites whatever Retorno20 held.
                    If Campo20 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo20)) Then
                            Retorno20 = dt.Tables(0).Rows(0)(Campo20)
                        End If
                    End If
                    If Campo21 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo21)) Then
                            Retorno21 = dt.Tables(0).Rows(0)(Campo21)
                        End If
                    End If
                    If Campo22 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo22)) Then
                            Retorno22 = dt.Tables(0).Rows(0)(Campo22)
                        End If
                    End If
                    If Campo23 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo23)) Then
                            Retorno23 = dt.Tables(0).Rows(0)(Campo23)
                        End If
                    End If
                    If Campo24 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo24)) Then
                            Retorno24 = dt.Tables(0).Rows(0)(Campo24)
                        End If
                    End If
                    If Campo25 <> "" Then
                        ' Each block is independent, so a column that exists but holds DBNull for
                        ' this row leaves only that one Retorno unchanged, and copying carries on
                        ' with the next slot.
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo25)) Then
                            Retorno25 = dt.Tables(0).Rows(0)(Campo25)
                        End If
                    End If
                    If Campo26 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo26)) Then
                            Retorno26 = dt.Tables(0).Rows(0)(Campo26)
                        End If
                    End If
                    If Campo27 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo27)) Then
                            Retorno27 = dt.Tables(0).Rows(0)(Campo27)
                        End If
                    End If
                    If Campo28 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo28)) Then
                            Retorno28 = dt.Tables(0).Rows(0)(Campo28)
                        End If
                    End If
                    If Campo29 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo29)) Then
                            Retorno29 = dt.Tables(0).Rows(0)(Campo29)
                        End If
                    End If
                    If Campo30 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo30)) Then
                            Retorno30 = dt.Tables(0).Rows(0)(Campo30)
                        End If
                    End If
                    If Campo31 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo31)) Then
                            Retorno31 = dt.Tables(0).Rows(0)(Campo31)
                        End If
                    End If
                    If Campo32 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo32)) Then
                            Retorno32 = dt.Tables(0).Rows(0)(Campo32)
                        End If
                    End If
                    If Campo33 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo33)) Then
                            Retorno33 = dt.Tables(0).Rows(0)(Campo33)
                        End If
                    End If

                    ' Every block reads Tables(0).Rows(0) afresh; any further tables in the
                    ' returned DataSet are never looked at.
                    If Campo34 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo34)) Then
                            Retorno34 = dt.Tables(0).Rows(0)(Campo34)
                        End If
                    End If

                    If Campo35 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo35)) Then
                            Retorno35 = dt.Tables(0).Rows(0)(Campo35)
                        End If
                    End If

                    If Campo36 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo36)) Then
                            Retorno36 = dt.Tables(0).Rows(0)(Campo36)
                        End If
                    End If

                    If Campo37 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo37)) Then
                            Retorno37 = dt.Tables(0).Rows(0)(Campo37)
                        End If
                    End If
                    If Campo38 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo38)) Then
                            Retorno38 = dt.Tables(0).Rows(0)(Campo38)
                        End If
                    End If
                    If Campo39 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo39)) Then
                            Retorno39 = dt.Tables(0).Rows(0)(Campo39)
                        End If
                    End If
                    If Campo40 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo40)) Then
                            Retorno40 = dt.Tables(0).Rows(0)(Campo40)
                        End If
                    End If
                    If Campo41 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo41)) Then
                            Retorno41 = dt.Tables(0).Rows(0)(Campo41)
                        End If
                    End If

                    If Campo42 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo42)) Then
                            Retorno42 = dt.Tables(0).Rows(0)(Campo42)
                        End If
                    End If
                    If Campo43 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo43)) Then
                            Retorno43 = dt.Tables(0).Rows(0)(Campo43)
                        End If
                    End If
                    If Campo44 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo44)) Then
                            Retorno44 = dt.Tables(0).Rows(0)(Campo44)
                        End If
                    End If
                    If Campo45 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo45)) Then
                            Retorno45 = dt.Tables(0).Rows(0)(Campo45)
                        End If
                    End If
                    If Campo46 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo46)) Then
                            Retorno46 = dt.Tables(0).Rows(0)(Campo46)
                        End If
                    End If

                    If Campo47 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo47)) Then
                            Retorno47 = dt.Tables(0).Rows(0)(Campo47)
                        End If
                    End If

                    If Campo48 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo48)) Then
                            Retorno48 = dt.Tables(0).Rows(0)(Campo48)
                        End If
                    End If
                    If Campo49 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo49)) Then
                            Retorno49 = dt.Tables(0).Rows(0)(Campo49)
                        End If
                    End If
                    If Campo50 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo50)) Then
                            Retorno50 = dt.Tables(0).Rows(0)(Campo50)
                        End If
                    End If
                    If Campo51 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo51)) Then
                            Retorno51 = dt.Tables(0).Rows(0)(Campo51)
                        End If
                    End If

                    If Campo52 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo52)) Then
                            Retorno52 = dt.Tables(0).Rows(0)(Campo52)
                        End If
                    End If
                    ' No block checks that a column exists before reading it, so a name the query
                    ' does not select is the most direct way into the Catch from this section.
                    If Campo53 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo53)) Then
                            Retorno53 = dt.Tables(0).Rows(0)(Campo53)
                        End If
                    End If

                    If Campo54 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo54)) Then
                            Retorno54 = dt.Tables(0).Rows(0)(Campo54)
                        End If
                    End If
                    If Campo55 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo55)) Then
                            Retorno55 = dt.Tables(0).Rows(0)(Campo55)
                        End If
                    End If


                    ' Names are matched as passed, spaces included. A name with a trailing space
                    ' is not blank, so it is looked up, and when the table has no column by that
                    ' exact name the lookup throws.
                    If Campo56 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo56)) Then
                            Retorno56 = dt.Tables(0).Rows(0)(Campo56)
                        End If
                    End If

                    If Campo57 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo57)) Then
                            Retorno57 = dt.Tables(0).Rows(0)(Campo57)
                        End If
                    End If

                    If Campo58 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo58)) Then
                            Retorno58 = dt.Tables(0).Rows(0)(Campo58)
                        End If
                    End If
                    If Campo59 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo59)) Then
                            Retorno59 = dt.Tables(0).Rows(0)(Campo59)
                        End If
                    End If

                    If Campo60 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo60)) Then
                            Retorno60 = dt.Tables(0).Rows(0)(Campo60)
                        End If
                    End If
                    If Campo61 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo61)) Then
                            Retorno61 = dt.Tables(0).Rows(0)(Campo61)
                        End If
                    End If
                    If Campo62 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo62)) Then
                            Retorno62 = dt.Tables(0).Rows(0)(Campo62)
                        End If
                    End If
                    If Campo63 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo63)) Then
                            Retorno63 = dt.Tables(0).Rows(0)(Campo63)
                        End If
                    End If
                    If Campo64 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo64)) Then
                            Retorno64 = dt.Tables(0).Rows(0)(Campo64)
                        End If
                    End If
                    If Campo65 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo65)) Then
                            Retorno65 = dt.Tables(0).Rows(0)(Campo65)
                        End If
                    End If
                    ' Reaching the end of these blocks without an exception leaves marcaExiste at
                    ' its initial True, which is what marks the record as found below.
                    If Campo66 <> "" Then
                        If Not IsDBNull(dt.Tables(0).Rows(0)(Campo66)) Then
                            Retorno66 = dt.Tables(0).Rows(0)(Campo66)
                        End If
                    End If

                Else
                    ' The same rule applies on the database path: an empty or missing result still
                    ' counts as found when IgualCampoBD is True.
                    If Not IgualCampoBD Then marcaExiste = False
                End If
                ' Traced cases for FTPFlexivel.ExisteRegistro on this path: a row came back, so it
                ' is set True here and again True below; no row with IgualCampoBD True, so it is
                ' set True here; the service returned Nothing with IgualCampoBD False, so neither
                ' block runs and the flag keeps the value it had before the call.
                If marcaExiste Then
                    registroEncontrado = True
                    FTPFlexivel.ExisteRegistro = True
                End If
                ' This block runs for every non-Nothing DataSet, found or not, so it is the one
                ' that writes False: an empty table with IgualCampoBD False leaves marcaExiste
                ' False, and ExisteRegistro becomes False here.
                If Not dt Is Nothing Then
                    FTPFlexivel.ExisteRegistro = marcaExiste
                    ' The DataSet is disposed only after the copies and both found flags are done,
                    ' since every block above reads from it.
                    dt.Dispose()
                End If

            Else

                ' sqlComR is assigned only when this method opens its own connection; when
                ' clsConnection is set it stays unassigned.
                Dim sqlComR As SqlClient.SqlCommand
                ' marcaExiste follows the same rule as on the web path: it starts True and becomes
                ' False only on an empty result with IgualCampoBD False.
                Dim marcaExiste As Boolean = True

                ' When clsConnection is set, the reader comes from it and this method opens no
                ' connection of its own. No timing line is logged, and the connection is left for
                ' clsConnection to manage.
                If Not IsNothing(clsConnection) Then
                    ' If DataReader returns Nothing, the Read below raises a
                    ' NullReferenceException, which the Catch logs, and the method returns False.
                    ' The Finally leaves this reader alone, because sqlConnR is Nothing here.
                    dr = clsConnection.DataReader(Comando)
                Else
                    ' A new SqlConnection is built from StringConnR on every call. With SqlClient
                    ' connection pooling, unless the string turns pooling off, the same string
                    ' reuses a pooled physical connection, so opening and closing per call is
                    ' inexpensive.
                    sqlConnR = New SqlClient.SqlConnection(StringConnR)
                    ' Comando is sent exactly as passed, as a single text command, so the caller
                    ' builds the whole SQL text, values included.
                    sqlComR = New SqlClient.SqlCommand(Comando, sqlConnR)
                    ' Zero means no time limit. A slow query keeps running until it finishes, and
                    ' the caller waits the whole time.
                    sqlComR.CommandTimeout = 0
                    ' Open comes before the GravaLog of the command, so a connection failure
                    ' reaches the Catch without the command having been logged by GravaLog;
                    ' cErro.GravaLogErro in the Catch still records it with the command text.
                    sqlConnR.Open()
                    ' The command text is logged before execution, so it is in the log even when
                    ' ExecuteReader fails.
                    GravaLog(Comando, True, False)
                    ' The timing covers only ExecuteReader, which returns once results start
                    ' arriving. Reading the row and copying the columns are not included in the
                    ' logged time.
                    inicia = Now()
                    ' ExecuteReader is called with no CommandBehavior, so closing the reader later
                    ' does not close sqlConnR; that is why the connection is closed separately
                    ' below.
                    dr = sqlComR.ExecuteReader
                    ' Date subtraction yields a TimeSpan, so the line reads like
                    ' "Tempo:00:00:01.2500000;OK" for a call of 1.25 seconds. The Catch writes the
                    ' same shape ending in ;ERRO, which tells success from failure in the log.
                    GravaLog("Tempo:" & Date.Now.Subtract(inicia).ToString + ";OK", False, True)
                End If
                ' Only one Read is made, so only the first row is used, as on the web path. Any
                ' further rows are never read.
                If Not dr.Read Then
                    ' When IgualCampoBD is True, an empty result leaves marcaExiste True, so the
                    ' call reports found with no columns copied.
                    If Not IgualCampoBD Then marcaExiste = False
                Else

                    ' SqlDataReader throws IndexOutOfRangeException for a column name not in the
                    ' result, which ends the copying and goes to the Catch. Blank names are
                    ' skipped.
                    If Campo1 <> "" Then
                        ' On this path the reader resolves each name. SqlDataReader tries an exact
                        ' match first and then a case-insensitive one, so a name differing only in
                        ' letter case still finds the column.
                        If Not IsDBNull(dr(Campo1)) Then
                            ' ToString formats numbers and dates with the current culture. A
                            ' decimal 12.5 may come back as "12,5" under a comma-decimal culture,
                            ' and a date comes back as formatted text rather than a Date.
                            Retorno1 = dr(Campo1).ToString
                        End If
                    End If
                    ' Reading the same column twice, once for IsDBNull and once for ToString,
                    ' works because the default reader behaviour allows columns of the current row
                    ' to be read in any order and more than once.
                    If Campo2 <> "" Then
                        If Not IsDBNull(dr(Campo2)) Then
                            Retorno2 = dr(Campo2).ToString
                        End If
                    End If
                    If Campo3 <> "" Then
                        If Not IsDBNull(dr(Campo3)) Then
                            Retorno3 = dr(Campo3).ToString
                        End If
                    End If

                    If Campo4 <> "" Then
                        If Not IsDBNull(dr(Campo4)) Then
                            Retorno4 = dr(Campo4).ToString
                        End If
                    End If
                    ' A column whose value is an empty string passes the DBNull test and sets
                    ' Retorno5 to empty text, which differs from a NULL column that leaves
                    ' Retorno5 untouched.
                    If Campo5 <> "" Then
                        If Not IsDBNull(dr(Campo5)) Then
                            Retorno5 = dr(Campo5).ToString
                        End If
                    End If
                    If Campo6 <> "" Then
                        If Not IsDBNull(dr(Campo6)) Then
                            Retorno6 = dr(Campo6).ToString
                        End If
                    End If
                    If Campo7 <> "" Then
                        If Not IsDBNull(dr(Campo7)) Then
                            Retorno7 = dr(Campo7).ToString
                        End If
                    End If
                    If Campo8 <> "" Then
                        If Not IsDBNull(dr(Campo8)) Then
                            Retorno8 = dr(Campo8).ToString
                        End If
                    End If
                    If Campo9 <> "" Then
                        If Not IsDBNull(dr(Campo9)) Then
                            Retorno9 = dr(Campo9).ToString
                        End If
                    End If
                    ' If the name in Campo10 is misspelled, Retorno1 to Retorno9 receive the row's
                    ' text and the rest keep what ZeraRetornos15 left; the reader and connection
                    ' are then closed by the Finally instead of by the steps after these blocks.
                    If Campo10 <> "" Then
                        If Not IsDBNull(dr(Campo10)) Then
                            Retorno10 = dr(Campo10).ToString
                        End If
                    End If
                    If Campo11 <> "" Then
                        If Not IsDBNull(dr(Campo11)) Then
                            Retorno11 = dr(Campo11).ToString
                        End If
                    End If
                    If Campo12 <> "" Then
                        If Not IsDBNull(dr(Campo12)) Then
                            Retorno12 = dr(Campo12).ToString
                        End If
                    End If
                    If Campo13 <> "" Then
                        If Not IsDBNull(dr(Campo13)) Then
                            Retorno13 = dr(Campo13).ToString
                        End If
                    End If
                    If Campo14 <> "" Then
                        If Not IsDBNull(dr(Campo14)) Then
                            Retorno14 = dr(Campo14).ToString
                        End If
                    End If
                    If Campo15 <> "" Then
                        If Not IsDBNull(dr(Campo15)) Then
                            Retorno15 = dr(Campo15).ToString
                        End If
                    End If
                    If Campo16 <> "" Then
                        If Not IsDBNull(dr(Campo16)) Then
                            Retorno16 = dr(Campo16).ToString
                        End If
                    End If

                    ' A bit column comes back as "True" or "False" through ToString, not as 1 or
                    ' 0.
                    If Campo17 <> "" Then
                        If Not IsDBNull(dr(Campo17)) Then
                            Retorno17 = dr(Campo17).ToString
                        End If
                    End If
                    If Campo18 <> "" Then
                        If Not IsDBNull(dr(Campo18)) Then
                            Retorno18 = dr(Campo18).ToString
                        End If
                    End If
                    If Campo19 <> "" Then
                        If Not IsDBNull(dr(Campo19)) Then
                            Retorno19 = dr(Campo19).ToString
                        End If
                    End If
                    If Campo20 <> "" Then
                        If Not IsDBNull(dr(Campo20)) Then
                            Retorno20 = dr(Campo20).ToString
                        End If
                    End If

                    If Campo21 <> "" Then
                        If Not IsDBNull(dr(Campo21)) Then
                            Retorno21 = dr(Campo21).ToString
                        End If
                    End If
                    If Campo22 <> "" Then
                        If Not IsDBNull(dr(Campo22)) Then
                            Retorno22 = dr(Campo22).ToString
                        End If
                    End If
                    If Campo23 <> "" Then
                        If Not IsDBNull(dr(Campo23)) Then
                            Retorno23 = dr(Campo23).ToString
                        End If
                    End If
                    If Campo24 <> "" Then
                        If Not IsDBNull(dr(Campo24)) Then
                            Retorno24 = dr(Campo24).ToString
                        End If
                    End If
                    If Campo25 <> "" Then
                        If Not IsDBNull(dr(Campo25)) Then
                            Retorno25 = dr(Campo25).ToString
                        End If
                    End If
                    ' A decimal column keeps its scale in the text: a decimal(10,2) value of 5 is
                    ' written as "5.00" or "5,00" depending on the culture, not as "5".
                    If Campo26 <> "" Then
                        If Not IsDBNull(dr(Campo26)) Then
                            Retorno26 = dr(Campo26).ToString
                        End If
                    End If
                    If Campo27 <> "" Then
                        If Not IsDBNull(dr(Campo27)) Then
                            Retorno27 = dr(Campo27).ToString
                        End If
                    End If
                    If Campo28 <> "" Then
                        If Not IsDBNull(dr(Campo28)) Then
                            Retorno28 = dr(Campo28).ToString
                        End If
                    End If
                    If Campo29 <> "" Then
                        If Not IsDBNull(dr(Campo29)) Then
                            Retorno29 = dr(Campo29).ToString
                        End If
                    End If
                    If Campo30 <> "" Then
                        If Not IsDBNull(dr(Campo30)) Then
                            Retorno30 = dr(Campo30).ToString
                        End If
                    End If
                    If Campo31 <> "" Then
                        If Not IsDBNull(dr(Campo31)) Then
                            Retorno31 = dr(Campo31).ToString
                        End If
                    End If

                    If Campo32 <> "" Then
                        If Not IsDBNull(dr(Campo32)) Then
                            Retorno32 = dr(Campo32).ToString
                        End If
                    End If
                    If Campo33 <> "" Then
                        If Not IsDBNull(dr(Campo33)) Then
                            Retorno33 = dr(Campo33).ToString
                        End If
                    End If


                    ' A uniqueidentifier column becomes its hyphenated text form, while a binary
                    ' column becomes the type name "System.Byte[]" and not its bytes, since
                    ' ToString on an array does not format its contents.
                    If Campo34 <> "" Then
                        If Not IsDBNull(dr(Campo34)) Then
                            Retorno34 = dr(Campo34).ToString
                        End If
                    End If
                    If Campo35 <> "" Then
                        If Not IsDBNull(dr(Campo35)) Then
                            Retorno35 = dr(Campo35).ToString
                        End If
                    End If
                    If Campo36 <> "" Then
                        If Not IsDBNull(dr(Campo36)) Then
                            Retorno36 = dr(Campo36).ToString
                        End If
                    End If

                    If Campo37 <> "" Then
                        If Not IsDBNull(dr(Campo37)) Then
                            Retorno37 = dr(Campo37).ToString
                        End If
                    End If
                    If Campo38 <> "" Then
                        If Not IsDBNull(dr(Campo38)) Then
                            Retorno38 = dr(Campo38).ToString
                        End If
                    End If
                    If Campo39 <> "" Then
                        If Not IsDBNull(dr(Campo39)) Then
                            Retorno39 = dr(Campo39).ToString
                        End If
                    End If
                    If Campo40 <> "" Then
                        If Not IsDBNull(dr(Campo40)) Then
                            Retorno40 = dr(Campo40).ToString
                        End If
                    End If


                    If Campo41 <> "" Then
                        If Not IsDBNull(dr(Campo41)) Then
                            Retorno41 = dr(Campo41).ToString
                        End If
                    End If
                    If Campo42 <> "" Then
                        If Not IsDBNull(dr(Campo42)) Then
                            Retorno42 = dr(Campo42).ToString
                        End If
                    End If
                    If Campo43 <> "" Then
                        If Not IsDBNull(dr(Campo43)) Then
                            Retorno43 = dr(Campo43).ToString
                        End If
                    End If
                    If Campo44 <> "" Then
                        If Not IsDBNull(dr(Campo44)) Then
                            Retorno44 = dr(Campo44).ToString
                        End If
                    End If

                    ' Date columns follow the current culture as well, so the day and month order
                    ' in Retorno45 depends on that culture, and parsing the text back into a date
                    ' only round-trips under the same culture.
                    If Campo45 <> "" Then
                        If Not IsDBNull(dr(Campo45)) Then
                            Retorno45 = dr(Campo45).ToString
                        End If
                    End If
                    If Campo46 <> "" Then
                        If Not IsDBNull(dr(Campo46)) Then
                            Retorno46 = dr(Campo46).ToString
                        End If
                    End If

                    If Campo47 <> "" Then
                        If Not IsDBNull(dr(Campo47)) Then
                            Retorno47 = dr(Campo47).ToString
                        End If
                    End If

                    If Campo48 <> "" Then
                        If Not IsDBNull(dr(Campo48)) Then
                            Retorno48 = dr(Campo48).ToString
                        End If
                    End If
                    If Campo49 <> "" Then
                        If Not IsDBNull(dr(Campo49)) Then
                            Retorno49 = dr(Campo49).ToString
                        End If
                    End If
                    ' An int column becomes plain digits with no group separators, such as "1500",
                    ' because ToString with no format uses the general format.
                    If Campo50 <> "" Then
                        If Not IsDBNull(dr(Campo50)) Then
                            Retorno50 = dr(Campo50).ToString
                        End If
                    End If
                    If Campo51 <> "" Then
                        If Not IsDBNull(dr(Campo51)) Then
                            Retorno51 = dr(Campo51).ToString
                        End If
                    End If
                    If Campo52 <> "" Then
                        If Not IsDBNull(dr(Campo52)) Then
                            Retorno52 = dr(Campo52).ToString
                        End If
                    End If
                    If Campo53 <> "" Then
                        If Not IsDBNull(dr(Campo53)) Then
                            Retorno53 = dr(Campo53).ToString
                        End If
                    End If
                    If Campo54 <> "" Then
                        If Not IsDBNull(dr(Campo54)) Then
                            Retorno54 = dr(Campo54).ToString
                        End If
                    End If
                    If Campo55 <> "" Then
                        If Not IsDBNull(dr(Campo55)) Then
                            Retorno55 = dr(Campo55).ToString
                        End If
                    End If


                    ' Text columns come through unchanged, trailing spaces included, since
                    ' ToString on a string returns the same text; char(n) columns therefore keep
                    ' their padding.
                    If Campo56 <> "" Then
                        If Not IsDBNull(dr(Campo56)) Then
                            Retorno56 = dr(Campo56).ToString
                        End If
                    End If

                    If Campo57 <> "" Then
                        If Not IsDBNull(dr(Campo57)) Then
                            Retorno57 = dr(Campo57).ToString
                        End If
                    End If

                    If Campo58 <> "" Then
                        If Not IsDBNull(dr(Campo58)) Then
                            Retorno58 = dr(Campo58).ToString
                        End If
                    End If
                    If Campo59 <> "" Then
                        If Not IsDBNull(dr(Campo59)) Then
                            Retorno59 = dr(Campo59).ToString
                        End If
                    End If

                    If Campo60 <> "" Then
                        If Not IsDBNull(dr(Campo60)) Then
                            Retorno60 = dr(Campo60).ToString
                        End If
                    End If
                    If Campo61 <> "" Then
                        If Not IsDBNull(dr(Campo61)) Then
                            Retorno61 = dr(Campo61).ToString
                        End If
                    End If
                    If Campo62 <> "" Then
                        If Not IsDBNull(dr(Campo62)) Then
                            Retorno62 = dr(Campo62).ToString
                        End If
                    End If
                    If Campo63 <> "" Then
                        If Not IsDBNull(dr(Campo63)) Then
                            Retorno63 = dr(Campo63).ToString
                        End If
                    End If
                    If Campo64 <> "" Then
                        If Not IsDBNull(dr(Campo64)) Then
                            Retorno64 = dr(Campo64).ToString
                        End If
                    End If
                    If Campo65 <> "" Then
                        If Not IsDBNull(dr(Campo65)) Then
                            Retorno65 = dr(Campo65).ToString
                        End If
                    End If
                    ' Getting past this block without an exception is what lets marcaExiste, still
                    ' True, mark the record as found below.
                    If Campo66 <> "" Then
                        If Not IsDBNull(dr(Campo66)) Then
                            Retorno66 = dr(Campo66).ToString
                        End If
                    End If
                End If


                ' For a row that was read, ExisteRegistro is set True here and again True in the
                ' next block; for an empty result with IgualCampoBD False, only the next block
                ' writes it, setting it False.
                If marcaExiste Then
                    registroEncontrado = True
                    FTPFlexivel.ExisteRegistro = True
                End If
                ' The reader must be closed before its connection. When clsConnection supplied the
                ' reader, closing it here is the only cleanup this method does.
                If Not dr.IsClosed Then
                    ' While the reader is open, this line records the final found state in
                    ' FTPFlexivel.ExisteRegistro, whether the reader came from this method or from
                    ' clsConnection.
                    FTPFlexivel.ExisteRegistro = marcaExiste
                    dr.Close()
                End If
                ' sqlConnR is assigned only when clsConnection is Nothing, so this check must stay
                ' around the Close. A connection owned by clsConnection is left open for it.
                If IsNothing(clsConnection) Then
                    ' The State check keeps the connection from being closed twice: on success it
                    ' is closed here, and the Finally then finds it already closed.
                    If sqlConnR.State = ConnectionState.Open Then sqlConnR.Close()
                End If

            End If


        Catch ex As Exception
            ' KeyBloqueado is called only on this error path; the success paths make no such call.
            KeyBloqueado(False)
            ' Unlike the OK line, this one is also written on the web path, so a web failure
            ' leaves a Tempo ERRO line with no OK line before it.
            GravaLog("Tempo:" & Date.Now.Subtract(inicia).ToString + ";ERRO", False, True)
            KeyBloqueado(False)

            ' Only a WebException shows the network warning. Any other error, such as an SQL error
            ' or an unknown column name, goes only to cErro.GravaLogErro with True as the last
            ' argument and shows no message from this method.
            If TypeOf ex Is System.Net.WebException Then
                ' Here the last argument is False, unlike the other errors, and the user learns of
                ' the failure from the message box that follows.
                cErro.GravaLogErro(ex, Me, "Comando: " + Comando, False)
                ' MsgBox is modal, so this call does not return until the user closes the message.
                ' Any code waiting on the lookup waits as well.
                MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            Else
                ' The current instance and the SQL text are passed along with the exception, so
                ' the log entry carries the command that failed.
                cErro.GravaLogErro(ex, Me, "Comando: " + Comando, True)
            End If
        Finally
            ' The Finally acts only when this method created sqlConnR. After a normal run the
            ' reader and connection are already closed, so both checks skip; after an exception
            ' between Open and the closing steps, it closes the reader first and then the
            ' connection.
            If Not IsNothing(sqlConnR) Then
                ' The reader is closed before its connection, and the Nothing test covers a
                ' failure in ExecuteReader, where dr was never assigned.
                If Not IsNothing(dr) AndAlso Not dr.IsClosed Then dr.Close()
                ' A failed Open leaves the state other than Open, so nothing is closed in that
                ' case.
                If sqlConnR.State = ConnectionState.Open Then sqlConnR.Close()
            End If
        End Try
        ' The result is False whenever the Catch ran, because registroEncontrado is set only after
        ' all copies have succeeded. Callers cannot tell an error from a record that was not
        ' found.
        Return registroEncontrado
    End Function


End Class
End Namespace
