' Refreshes the kitchen monitor settings held in Configuracoes.Config from the first row of one
' stored procedure result, fetched through this class's RetornaDataSet. The single method copies
' 56 columns, four blocks of 14 in the fixed order Mesa, Cartao, Balcao, Entrega, each into its
' own property behind a NULL test. Values are assigned one by one, so an exception part way
' through leaves new and old values mixed, with no rollback. A result with no table fails at
' Tables(0) and reaches the same logging Catch, changing nothing. Option Strict Off permits
' implicit conversion wherever a converted value and its property differ in type.
Option Strict Off

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Util

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Copies the kitchen display settings from the first row of Configuracoes_Monitor_Select into
    ''' Configuracoes.Config. There is one column per setting, covering four order types (Mesa,
    ''' Cartao, Balcao, Entrega) and their preparation areas. A setting keeps its previous value
    ''' when the query returns no row, when its column is NULL, or when the read stops on an error.
    ''' Calling this again therefore refreshes the settings rather than resetting them.
    ''' </summary>
    Private Sub LerConfiguracoesMonitor(ByVal ConexaoBD As String)
        ' Any failure, from the query or from a column lookup, ends the whole method in the Catch
        ' block, which does not rethrow.
        Try
            ' The DataSet is disposed when this block ends, including when an exception leaves it.
            ' Every value needed later is copied into Configuracoes.Config before then.
            Using thebd = Me.RetornaDataSet(ConexaoBD, "Execute Configuracoes_Monitor_Select", False, True)
                ' With no rows this block is skipped, and every setting keeps what it held before.
                ' Only row 0 is read, and any further rows are ignored.
                If thebd.Tables(0).Rows.Count <> 0 Then
                    ' A NULL column leaves the current value in place. Without this check,
                    ' Convert.ToString would turn DBNull into an empty string and overwrite it.
                    ' Column names must match the result set exactly, because an absent name
                    ' throws and jumps to the Catch. Settings assigned above that point are
                    ' already new, and those below it stay old. For example, if "Imprimir Monitor
                    ' Cartao Copa 4" were missing, the 14 Mesa settings and the first 7 Cartao
                    ' settings would be updated and the rest left unchanged.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Mesa = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa"))

                    ' Every guard reads the column by name twice, once for IsDBNull and once for
                    ' the conversion, so a missing name throws at the IsDBNull test before that
                    ' setting is touched.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Bar")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Bar = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Bar"))

                    ' Plain Copa, without a number, is a separate setting from Copa 2 through Copa
                    ' 10, and it is always the third column read in each block.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa"))

                    ' Column names put a space before the number ("Copa 2") while property names
                    ' join them (Copa2), so each pair has to be kept in step by hand when
                    ' renaming.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 2")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa2 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 2"))

                    ' Convert.ToString passes along the value's text form, so a Boolean True in
                    ' the row becomes "True" and an integer 1 becomes "1" before the property
                    ' receives it.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 3")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa3 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 3"))

                    ' Cozinha and Nenhum sit between Copa 3 and Copa 4 in all four blocks, so
                    ' position within a block does not follow area numbers, and the partial-update
                    ' example above relies on this order.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Cozinha")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Cozinha = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Cozinha"))

                    ' Nenhum is read and stored like any other flag here, and nothing in this
                    ' method clears or overrides the other areas' settings based on its value.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Nenhum")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Nenhum = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Nenhum"))

                    ' Seven numbered columns follow, Copa 4 to Copa 10. A result set that defines
                    ' areas only up to Copa 3 would throw here, leaving the other 49 settings
                    ' unchanged.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 4")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa4 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 4"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 5")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa5 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 5"))

                    ' Each numbered area maps to the property with the same digit, so Copa 6 feeds
                    ' Config_Monitor_Imprimir_Mesa_Copa6 and nothing else.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 6")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa6 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 6"))

                    ' Mesa Copa 7 is read even when Mesa Copa 6 was NULL, because the guards are
                    ' independent and no column depends on another.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 7")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa7 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 7"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 8")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa8 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 8"))

                    ' Copa 9 is 13th in the Mesa block, so a missing column here would leave 12
                    ' Mesa settings new and the remaining 44 as before.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 9")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa9 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 9"))

                    ' This is the last Mesa setting. From this point on, any failure leaves all 14
                    ' table settings already refreshed.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 10")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Mesa_Copa10 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Mesa Copa 10"))

                    ' Card orders use the same 14 column suffixes as the table block, in the same
                    ' order: the base flag, Bar, Copa, Copa 2, Copa 3, Cozinha, Nenhum, then Copa
                    ' 4 to Copa 10.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao"))

                    ' Cartao values go only to Config_Monitor_Imprimir_Cartao_* properties and
                    ' nothing is taken from the Mesa block. A NULL here therefore keeps the old
                    ' Cartao value even when the matching Mesa column had data.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Bar")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Bar = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Bar"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa"))

                    ' With Option Strict Off, the string from Convert.ToString is converted
                    ' implicitly if the property is not a String. Text that cannot be converted
                    ' throws and ends the method in the Catch.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 2")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa2 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 2"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 3")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa3 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 3"))

                    ' Counting from the first Mesa column, this is read 20th of 56 (14 Mesa plus 6
                    ' Cartao), which helps when tracing how far a partial update got.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Cozinha")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Cozinha = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Cozinha"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Nenhum")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Nenhum = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Nenhum"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 4")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa4 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 4"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 5")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa5 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 5"))

                    ' Like the other numbered Cartao areas, Copa 6 has no fallback. If its column
                    ' is NULL, the property keeps whatever an earlier call, or its initial value,
                    ' left there.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 6")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa6 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 6"))

                    ' A NULL in an earlier column skips only that one assignment, and reading
                    ' continues here.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 7")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa7 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 7"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 8")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa8 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 8"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 9")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa9 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 9"))

                    ' After this line, 28 settings have been read, covering all Mesa and all
                    ' Cartao columns.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 10")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Cartao_Copa10 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Cartao Copa 10"))


                    ' Counter orders use the same 14 column suffixes, in the same order as the
                    ' table and card blocks.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Balcao = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao"))

                    ' Balcao settings start at position 29. A missing Balcao Bar column would
                    ' leave the 29 settings before it updated and the 27 after it unchanged.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Bar")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Bar = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Bar"))

                    ' As in the other blocks, a NULL column is skipped silently with no log entry,
                    ' and only exceptions reach cErro.GravaLogErro.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 2")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa2 = Convert.ToBoolean(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 2"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 3")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa3 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 3"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Cozinha")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Cozinha = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Cozinha"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Nenhum")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Nenhum = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Nenhum"))

                    ' Balcao Copa 4 is assignment 36 of 56 (28 earlier plus 8 here). If this
                    ' column were missing, 35 settings would be new and 21 would keep their old
                    ' values.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 4")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa4 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 4"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 5")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa5 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 5"))

                    ' A DBNull check is needed rather than a Nothing check, because a DataRow
                    ' returns DBNull.Value for a NULL column, never Nothing.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 6")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa6 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 6"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 7")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa7 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 7"))

                    ' Balcao Copa 8 is read 40th (28 plus 12), so any error from here on leaves
                    ' all Mesa and Cartao settings fully refreshed.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 8")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa8 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 8"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 9")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa9 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 9"))

                    ' Once this runs, 42 settings are current and only the 14 Entrega columns
                    ' remain.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 10")) Then _
                        Configuracoes.Config.Config_Monitor_Imprimir_Balcao_Copa10 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Balcao Copa 10"))


                    ' Delivery orders come last. If a column here is missing, all Mesa, Cartao and
                    ' Balcao settings have already been updated.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega"))

                    ' Entrega Bar is position 44. The Entrega block mirrors the others, so a
                    ' column added to one order type needs its own guarded assignment here too.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Bar")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Bar = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Bar"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 2")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa2 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 2"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 3")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa3 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 3"))

                    ' Each guard indexes Tables(0).Rows(0) afresh, and nothing in this block
                    ' changes the DataSet, so all 56 reads see the same row.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Cozinha")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Cozinha = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Cozinha"))

                    ' Entrega Nenhum is stored exactly as read, like the Nenhum flags of the other
                    ' three order types.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Nenhum")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Nenhum = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Nenhum"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 4")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa4 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 4"))

                    ' Entrega Copa 5 is the 51st read, so a failure here would leave 50 settings
                    ' updated and 6 untouched.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 5")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa5 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 5"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 6")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa6 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 6"))

                    ' Entrega Copa 7 is read 53rd, and only Copa 8, 9 and 10 of this block remain
                    ' after it.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 7")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa7 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 7"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 8")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa8 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 8"))

                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 9")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa9 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 9"))

                    ' This is the 56th and final setting. Reaching End If means every column name
                    ' was found, though any NULL columns still kept their earlier values.
                    If Not IsDBNull(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 10")) Then _
                            Configuracoes.Config.Config_Monitor_Imprimir_Entrega_Copa10 = Convert.ToString(thebd.Tables(0).Rows(0)("Imprimir Monitor Entrega Copa 10"))
                End If
            End Using
        Catch ex As Exception
            ' The error is only logged. The method then returns normally, keeping whatever
            ' settings were assigned before the failure.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
End Namespace
