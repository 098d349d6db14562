' Recreates the database's stored procedures and empties and compacts the original database, as
' two procedures of the adjustment form. ajustaStoreds relies on loadStored to fill GridView9; it
' then drops each listed procedure and runs the text that textoObjeto returns for it.
' limpaCompactaOriginal lists the base tables of ogConexao into gdvOriginal, deletes every row
' from each table not excluded by name, drops Hardlocks and calls baseCompact twice. Both
' procedures report progress through pbStatus and gbxStatus, calling frmEvent after each update.
' Both return False if any exception occurs, and log it through GravaLogErro.
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class Frm_Ajusta_BD
    Inherits System.Windows.Forms.Form

    '############################################################################################################################

#Region "Declarações"


#Region "Procedimentos"


    Private Function ajustaStoreds() As Boolean

        Try

            Dim k As Integer
            Dim i As Integer
            k = 0
            i = 0

            ' The result defaults to False, so the early exit and any exception both report
            ' failure.
            ajustaStoreds = False

            'Carrega as procedures do servidor
            If loadStored() = False Then
                Exit Function
            End If

            For k = 0 To GridView9.RowCount - 1

                ' Percent done: with 5 rows, k = 2 gives 2/4*100 = 50. A single row goes straight
                ' to 100, which avoids dividing by zero.
                pbStatus.Position = If(GridView9.RowCount > 1, (k / (GridView9.RowCount - 1)) * 100, 100)
                gbxStatus.Text = "Checando stored procedures [" & GridView9.GetRowCellDisplayText(k, "name") & "] [" & k + 1 & " de " & GridView9.RowCount & "] ..."
                frmEvent()

                ' Names are upper-cased before comparing, so names starting with DT_, dt_, SYS or
                ' sys, or with **, are left untouched.
                If Not (Mid$(UCase$(GridView9.GetRowCellDisplayText(k, "name")), 1, 3) = "DT_") And Not (Mid$(UCase$(GridView9.GetRowCellDisplayText(k, "name")), 1, 3) = "SYS") And Not (Mid$(UCase$(GridView9.GetRowCellDisplayText(k, "name")), 1, 2) = "**") Then
                    ' The name is escaped twice. A ] is doubled for the bracketed identifier, so
                    ' a]b becomes a]]b, and a ' is doubled inside the N'...' literal. The drop
                    ' runs before the procedure's text is executed.
                    executeQuery("if exists (select * from dbo.sysobjects where id = object_id(N'[dbo].[" & Replace(Replace(GridView9.GetRowCellDisplayText(k, "name"), "]", "]]"), "'", "''") & "]') and OBJECTPROPERTY(id, N'IsProcedure') = 1) drop procedure [dbo].[" & Replace(GridView9.GetRowCellDisplayText(k, "name"), "]", "]]") & "]", False)
                    executeQuery(textoObjeto(GridView9.GetRowCellDisplayText(k, "name")), False)
                    i = i + 1
                End If
            Next

            ' The marker file is removed only after the whole loop finishes without an exception.
            If File.Exists("C:\Ms\SelleRioNet\novainstalacao.txt") Then
                Kill("C:\Ms\SelleRioNet\novainstalacao.txt")
            End If

            ajustaStoreds = True

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    Private Function limpaCompactaOriginal() As Boolean

        ' Aux is declared outside the Try so that the Catch can still log the elapsed time.
        Dim Aux As Date

        Try

            Dim sNomeBanco As String
            Dim sSqlDB As String
            Dim i As Integer

            Aux = Now()
            limpaCompactaOriginal = False

            pbStatus.Position = 0
            frmEvent()

            If loadGrid(gdcOriginal, ogConexao, "SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_TYPE") = False Then
                Exit Function
            End If

            For i = 0 To gdvOriginal.RowCount - 1

                ' Uses the same progress formula as ajustaStoreds: rows done out of RowCount - 1,
                ' or 100 for a single row.
                pbStatus.Position = If(gdvOriginal.RowCount > 1, (i / (gdvOriginal.RowCount - 1)) * 100, 100)
                frmEvent()
                'TABELAS QUE NÃO SÃO PARA SEREM LIMPADAS
                If (InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Config") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Funcion") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "TEFADM") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Meses") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Plano de Contas") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "CFOP") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "CST") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Tef Funções ADM") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "ImpressorasCodigos") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Tabelas Copiar Local") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Motivo Almoxarifado") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "IBGE") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Mega_b") = 0 And _
                    InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "TSNCLJA0") = 0) _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "NFe") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "CST COFINS") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "CST PIS") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Vigencia_Campos_SPED") = 0 Then
                    ' A table is kept if its name contains any listed text anywhere, because InStr
                    ' matches substrings. For example, "CST" alone already keeps "CST PIS" and
                    ' "CST COFINS".
                    gbxStatus.Text = "Deletando tabela [" & gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME") & "]"
                    frmEvent()
                    Dim cnTrans As SqlConnection
                    ' Each table gets its own connection, and the Finally block closes it even
                    ' when the DELETE throws. The exception then reaches the outer Catch, and the
                    ' remaining tables are not processed.
                    cnTrans = New SqlConnection(ogConexao)
                    Try
                        cnTrans.Open()
                        sSqlDB = "DELETE FROM [" & Replace(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "]", "]]") & "]"
                        GravaLog(sSqlDB, True, False)
                        ' Aux is reset here so that the logged time covers only this table's
                        ' DELETE.
                        Aux = Now()
                        Using cmd As SqlCommand = New SqlCommand(sSqlDB, cnTrans)

                            ' A timeout of 0 lets the DELETE run with no time limit, however large
                            ' the table.
                            cmd.CommandTimeout = 0
                            cmd.ExecuteNonQuery()
                        End Using
                        GravaLog("Tempo:" & DateTime.Now.Subtract(Aux).ToString & ";OK", False, True)
                    Finally
                        cnTrans.Close()
                    End Try
                End If
            Next

            'DELETA HARDLOCKS
            sNomeBanco = "IF EXISTS (select * from dbo.sysobjects where type = 'U' and name = 'Hardlocks') DROP TABLE [dbo].[Hardlocks]"
            executeQuery(sNomeBanco, False)
            ' The same drop statement runs once with each value of executeQuery's flag.
            executeQuery(sNomeBanco, True)
            pbStatus.Position = 0

            gbxStatus.Text = "Compactando base original..."
            frmEvent()
            'COMPACTAÇÃO BANCO ORIGINAL
            baseCompact(ogConexao, 1, 20)
            pbStatus.Position = 50
            frmEvent()
            ' baseCompact is called twice, with 1 and then 2 as its second argument. The bar is
            ' set to 50 between the calls.
            baseCompact(ogConexao, 2, 20)
            pbStatus.Position = 100
            frmEvent()

            limpaCompactaOriginal = True

        Catch ex As Exception
            ' Logs an ERRO entry with the elapsed time since Aux was last set, in the same format
            ' as the OK entry.
            GravaLog("Tempo:" & DateTime.Now.Subtract(Aux).ToString & ";ERRO", False, True)
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function



#End Region

#End Region

End Class
