' Reads one row of Boqueta print-routing settings from the database and copies them onto the
' shared Config object, one column per Config field. The private method runs the stored procedure
' Configuracoes_Boqueta_Seleciona through RetornaDataSet and reads only the first row of the first
' returned table. For each column whose cell is not DBNull, it stores that cell's string form in
' the matching field. A NULL cell, an empty result or a failure leaves the field with whatever
' value it held before the call. The settings fall into five groups (Mesa, Cartao, Balcao, Entrega
' and Balcao Fiscal), each with the same set of variants, and any exception is logged through
' cErro instead of being rethrown.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Net.Mail
Imports ClassesMisterChefNet.Sonorizacao.Neogity
Imports System.Xml.XPath
Imports ClassesMisterChefNet.Ecf.NaoFiscal
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Drawing.Printing
Imports System.Web.Services
Imports ClassesMisterChefNet.Saga
Imports System.Web.Script.Serialization
Imports ClassesMisterChefNet.handPay
Imports ClassesMisterChefNet.Configuracoes


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Takes a connection string, which is passed unchanged to RetornaDataSet, and returns nothing;
    ''' its whole effect is the assignments to Config fields. Calling it again re-applies every
    ''' non-NULL column, so it can refresh the settings. A column that has become NULL in the
    ''' database is not cleared by a later call, so the field keeps its earlier value.
    ''' </summary>
    Private Sub LerConfiguracoesBoqueta(ByVal ConexaoBD As String)
        ' One failure anywhere in the block stops the remaining assignments, for example a column
        ' named below that is absent from the result, since the DataRow name indexer throws
        ' ArgumentException. The fields assigned before the failure keep their new values, so
        ' Config can end up only partly refreshed.
        Try
            ' dsGeral is declared As Object, so Tables, Rows and the cell indexers below are bound
            ' at run time; a mistyped member name still compiles and only fails when executed,
            ' landing in the Catch. The Using block disposes the data set as soon as the row has
            ' been read. The meaning of the two Boolean arguments lies inside RetornaDataSet.
            Using dsGeral As Object = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Boqueta_Seleciona", False, True)
                ' With zero rows nothing is assigned and every Config field keeps its prior value.
                ' Only Rows(0) is read, and any further rows the procedure returns are ignored. If
                ' the procedure returned no table at all, Tables(0) throws and control goes to the
                ' Catch.
                If dsGeral.Tables(0).Rows.Count <> 0 Then
                    'Imprimir Boqueta Mesa
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa")) Then
                        ' Each setting follows the same two-step pattern: skip the column when it
                        ' is DBNull, otherwise store Convert.ToString of the cell. The stored text
                        ' depends on the column's SQL type: a bit value of 1 becomes "True", while
                        ' an int 1 becomes "1". Code that compares these fields must therefore
                        ' expect the form the database type produces. The cell is looked up by
                        ' name twice, once for the test and once for the value.
                        Config.Config_Boqueta_Imprimir_Mesa = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa"))
                    End If
                    'Imprimir Boqueta Mesa Bar
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Bar")) Then
                        ' Bar variant of the Mesa group. For the unnumbered variants (Bar, Copa,
                        ' Cozinha, Nenhum) in the first four groups, the column name and the field
                        ' suffix match word for word.
                        Config.Config_Boqueta_Imprimir_Mesa_Bar = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Bar"))
                    End If
                    'Imprimir Boqueta Mesa Copa
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa")) Then
                        Config.Config_Boqueta_Imprimir_Mesa_Copa = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa"))
                    End If
                    'Imprimir Boqueta Mesa Copa 2
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 2")) Then
                        ' Numbered columns have a space before the digit ("Copa 2"), while the
                        ' fields drop it (Copa2). When adding or renaming a column, keep this
                        ' mapping exact: a column name that does not match the result throws at
                        ' run time rather than being skipped.
                        Config.Config_Boqueta_Imprimir_Mesa_Copa2 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 2"))
                    End If
                    'Imprimir Boqueta Mesa Copa 3
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 3")) Then
                        Config.Config_Boqueta_Imprimir_Mesa_Copa3 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 3"))
                    End If
                    'Imprimir Boqueta Mesa Cozinha
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Cozinha")) Then
                        Config.Config_Boqueta_Imprimir_Mesa_Cozinha = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Cozinha"))
                    End If
                    'Imprimir Boqueta Mesa Nenhum
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Nenhum")) Then
                        ' Nenhum sits between Copa 3 and Copa 4 in this group and in every other
                        ' one. Each assignment is independent of the others, so the order of these
                        ' blocks has no effect on the result.
                        Config.Config_Boqueta_Imprimir_Mesa_Nenhum = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Nenhum"))
                    End If
                    'Imprimir Boqueta Mesa Copa 4
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 4")) Then
                        ' Copa 4 through Copa 10 follow the same pattern as Copa 2 and Copa 3,
                        ' giving ten Copa entries per group when the unnumbered Copa is counted.
                        Config.Config_Boqueta_Imprimir_Mesa_Copa4 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 4"))
                    End If
                    'Imprimir Boqueta Mesa Copa 5
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 5")) Then
                        Config.Config_Boqueta_Imprimir_Mesa_Copa5 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 5"))
                    End If
                    'Imprimir Boqueta Mesa Copa 6
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 6")) Then
                        Config.Config_Boqueta_Imprimir_Mesa_Copa6 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 6"))
                    End If
                    'Imprimir Boqueta Mesa Copa 7
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 7")) Then
                        Config.Config_Boqueta_Imprimir_Mesa_Copa7 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 7"))
                    End If
                    'Imprimir Boqueta Mesa Copa 8
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 8")) Then
                        Config.Config_Boqueta_Imprimir_Mesa_Copa8 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 8"))
                    End If
                    'Imprimir Boqueta Mesa Copa 9
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 9")) Then
                        Config.Config_Boqueta_Imprimir_Mesa_Copa9 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 9"))
                    End If
                    'Imprimir Boqueta Mesa Copa 10
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 10")) Then
                        ' Copa 10 closes the Mesa group, which holds fourteen settings: the base
                        ' entry, Bar, Copa, Copa 2 to Copa 10, Cozinha and Nenhum.
                        Config.Config_Boqueta_Imprimir_Mesa_Copa10 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Mesa Copa 10"))
                    End If
                    'Imprimir Boqueta Cartao
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao")) Then
                        ' The Cartao group starts here and repeats the Mesa variants column for
                        ' column, replacing Mesa with Cartao in both the column name and the field
                        ' name.
                        Config.Config_Boqueta_Imprimir_Cartao = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao"))
                    End If
                    'Imprimir Boqueta Cartao Bar
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Bar")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Bar = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Bar"))
                    End If
                    'Imprimir Boqueta Cartao Copa
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa"))
                    End If
                    'Imprimir Boqueta Cartao Copa 2
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 2")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa2 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 2"))
                    End If
                    'Imprimir Boqueta Cartao Copa 3
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 3")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa3 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 3"))
                    End If
                    'Imprimir Boqueta Cartao Cozinha
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Cozinha")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Cozinha = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Cozinha"))
                    End If
                    'Imprimir Boqueta Cartao Nenhum
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Nenhum")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Nenhum = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Nenhum"))
                    End If
                    'Imprimir Boqueta Cartao Copa 4
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 4")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa4 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 4"))
                    End If
                    'Imprimir Boqueta Cartao Copa 5
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 5")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa5 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 5"))
                    End If
                    'Imprimir Boqueta Cartao Copa 6
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 6")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa6 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 6"))
                    End If
                    'Imprimir Boqueta Cartao Copa 7
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 7")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa7 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 7"))
                    End If
                    'Imprimir Boqueta Cartao Copa 8
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 8")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa8 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 8"))
                    End If
                    'Imprimir Boqueta Cartao Copa 9
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 9")) Then
                        Config.Config_Boqueta_Imprimir_Cartao_Copa9 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 9"))
                    End If
                    'Imprimir Boqueta Cartao Copa 10
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 10")) Then
                        ' Cartao Copa 10 ends the Cartao group. The field suffixes follow the same
                        ' scheme in every group, so searching for a suffix such as _Copa10 finds
                        ' the matching setting in each one.
                        Config.Config_Boqueta_Imprimir_Cartao_Copa10 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Cartao Copa 10"))
                    End If
                    'Imprimir Boqueta Balcao
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao")) Then
                        ' The Balcao group has the same fourteen variants, with Balcao in both
                        ' names. It is separate from the Balcao Fiscal group further down, which
                        ' reads columns that have Fiscal right after Balcao into fields that end
                        ' in _Fiscal.
                        Config.Config_Boqueta_Imprimir_Balcao = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao"))
                    End If
                    'Imprimir Boqueta Balcao Bar
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Bar")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Bar = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Bar"))
                    End If
                    'Imprimir Boqueta Balcao Copa
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa"))
                    End If
                    'Imprimir Boqueta Balcao Copa 2
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 2")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa2 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 2"))
                    End If
                    'Imprimir Boqueta Balcao Copa 3
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 3")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa3 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 3"))
                    End If
                    'Imprimir Boqueta Balcao Cozinha
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Cozinha")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Cozinha = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Cozinha"))
                    End If
                    'Imprimir Boqueta Balcao Nenhum
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Nenhum")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Nenhum = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Nenhum"))
                    End If
                    'Imprimir Boqueta Balcao Copa 4
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 4")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa4 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 4"))
                    End If
                    'Imprimir Boqueta Balcao Copa 5
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 5")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa5 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 5"))
                    End If
                    'Imprimir Boqueta Balcao Copa 6
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 6")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa6 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 6"))
                    End If
                    'Imprimir Boqueta Balcao Copa 7
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 7")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa7 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 7"))
                    End If
                    'Imprimir Boqueta Balcao Copa 8
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 8")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa8 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 8"))
                    End If
                    'Imprimir Boqueta Balcao Copa 9
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 9")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa9 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 9"))
                    End If
                    'Imprimir Boqueta Balcao Copa 10
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 10")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa10 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Copa 10"))
                    End If
                    'Imprimir Boqueta Entrega
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega")) Then
                        ' The Entrega group is the fourth set of fourteen, mapped the same way as
                        ' Mesa, Cartao and Balcao.
                        Config.Config_Boqueta_Imprimir_Entrega = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega"))
                    End If
                    'Imprimir Boqueta Entrega Bar
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Bar")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Bar = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Bar"))
                    End If
                    'Imprimir Boqueta Entrega Copa
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa"))
                    End If
                    'Imprimir Boqueta Entrega Copa 2
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 2")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa2 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 2"))
                    End If
                    'Imprimir Boqueta Entrega Copa 3
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 3")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa3 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 3"))
                    End If
                    'Imprimir Boqueta Entrega Cozinha
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Cozinha")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Cozinha = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Cozinha"))
                    End If
                    'Imprimir Boqueta Entrega Nenhum
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Nenhum")) Then
                        ' As with every column here, a NULL in Entrega Nenhum does not reset the
                        ' field, so a value assigned by an earlier call in the same process stays
                        ' in place.
                        Config.Config_Boqueta_Imprimir_Entrega_Nenhum = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Nenhum"))
                    End If
                    'Imprimir Boqueta Entrega Copa 4
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 4")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa4 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 4"))
                    End If
                    'Imprimir Boqueta Entrega Copa 5
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 5")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa5 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 5"))
                    End If
                    'Imprimir Boqueta Entrega Copa 6
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 6")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa6 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 6"))
                    End If
                    'Imprimir Boqueta Entrega Copa 7
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 7")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa7 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 7"))
                    End If
                    'Imprimir Boqueta Entrega Copa 8
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 8")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa8 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 8"))
                    End If
                    'Imprimir Boqueta Entrega Copa 9
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 9")) Then
                        Config.Config_Boqueta_Imprimir_Entrega_Copa9 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 9"))
                    End If
                    'Imprimir Boqueta Entrega Copa 10
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 10")) Then
                        ' This is the last Entrega column; at this point the four plain groups
                        ' have covered fifty-six settings.
                        Config.Config_Boqueta_Imprimir_Entrega_Copa10 = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Entrega Copa 10"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal")) Then
                        ' In the Balcao Fiscal group, Fiscal sits in a different position in the
                        ' two names. The columns put it right after Balcao ("Balcao Fiscal Copa
                        ' 2"), while the fields put it last
                        ' (Config_Boqueta_Imprimir_Balcao_Copa2_Fiscal). The base entry is the
                        ' only case where both names end in Fiscal.
                        Config.Config_Boqueta_Imprimir_Balcao_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Bar
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Bar")) Then
                        ' An example of the reordering: the column "Balcao Fiscal Bar" goes to the
                        ' field Balcao_Bar_Fiscal, not Balcao_Fiscal_Bar. A column name built by
                        ' simply appending Fiscal to the plain Balcao name would not exist in the
                        ' result and would throw.
                        Config.Config_Boqueta_Imprimir_Balcao_Bar_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Bar"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 2
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 2")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa2_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 2"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 3
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 3")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa3_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 3"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Cozinha
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Cozinha")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Cozinha_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Cozinha"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Nenhum
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Nenhum")) Then
                        ' Nenhum in the Fiscal group follows the same reordering: the column
                        ' "Balcao Fiscal Nenhum" maps to the field Balcao_Nenhum_Fiscal.
                        Config.Config_Boqueta_Imprimir_Balcao_Nenhum_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Nenhum"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 4
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 4")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa4_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 4"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 5
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 5")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa5_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 5"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 6
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 6")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa6_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 6"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 7
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 7")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa7_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 7"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 8
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 8")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa8_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 8"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 9
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 9")) Then
                        Config.Config_Boqueta_Imprimir_Balcao_Copa9_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 9"))
                    End If
                    'Imprimir Boqueta Balcao Fiscal Copa 10
                    If Not IsDBNull(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 10")) Then
                        ' This is the final assignment. The Fiscal group also has fourteen
                        ' settings, so seventy columns are read from the row in total.
                        Config.Config_Boqueta_Imprimir_Balcao_Copa10_Fiscal = Convert.ToString(dsGeral.Tables(0).Rows(0)("Imprimir Boqueta Balcao Fiscal Copa 10"))
                    End If

                End If
            End Using
        Catch ex As Exception

            ' Every exception from the query or the assignments is passed to cErro.GravaLogErro
            ' together with this instance, and is then discarded. The caller gets no signal that
            ' loading failed. Config is left with whatever mix of old and new values existed at
            ' the point of failure.
            cErro.GravaLogErro(ex, Me, "", False)

        End Try
    End Sub

End Class
End Namespace
