' Holds store-maintenance routines for the tools form, each run from a confirmation dialog with a
' wait cursor and a status button shown while it works. The main routine reads an external Snack
' database, reached through a connection built from INI settings and attached on request, and
' rebuilds one store's groups, subgroups and stock products from it, optionally with add-on items.
' Other routines fill the units table from units already used in stock, download an empty
' spreadsheet template over FTP, make sure a folder exists, and import products from a spreadsheet
' the user selects. Every routine catches its own exceptions and shows the message.
Option Explicit On
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes.Config
Imports System.Data
Imports System.Data.SqlClient
Imports SegurancaMisterChef.Cls_Seguranca
Imports System.IO
Imports Ferramentas.Frm_FuncoesFerramentas
Imports Util.Conversoes.Converters

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces one store's product catalogue with the Snack data. It asks for the store number and
    ''' options, deletes that store's groups and stock, then inserts group descriptions as subgroups
    ''' under one "INTEGRACAO SNACK" group and inserts each product, plus add-ons if chosen. Returns
    ''' True when the user cancels or any input check fails, since nothing has changed yet. Returns
    ''' False when attaching, connecting or deleting fails, or when an exception is caught. Returns
    ''' True after a full import.
    ''' </summary>
    Private Function ImportaProdutosSnack() As Boolean

        Dim strBdSnack As String = ""
        Dim strResult As String = ""

        Dim strSql As String = Nothing
        Dim dsGrupos As DataSet = Nothing
        Dim i As Integer = 0
        Dim descricao As String = Nothing
        Dim strPathMDF As String = Nothing
        Dim strPathLDF As String = Nothing
        Dim strSomaCodigoAdiconal As String = Nothing
        Dim blnImportaAdicionais As Boolean = False
        Dim strConexao As String = Nothing

        Dim nullable As System.Nullable(Of Boolean)

        Dim strGrpADICIONAIS As String = "ADICIONAIS"

        Dim strLJA As String = "1"

        Try

            ' Every path through the body ends in a Return or leaves through the Catch, so the
            ' body runs one pass.
            Do

                '===================================================================================
                '=== Pede o número loja (LJA) para ser inserido os produtos e Grupo Subgrupo     ===
                '===================================================================================

                strLJA = InputBox("Para qual loja será importado o cadastro de produtos ?", "Ferramentas", "1")

                ' InputBox returns empty text when the user cancels or clears the box, so that
                ' ends the routine with no changes.
                If strLJA.Trim = "" Then Return True

                ' The checks run in order. IsNumeric comes first so the numeric conversion below
                ' only sees numeric text. The greater-than-zero check follows, then the decimal
                ' check. For example, "2,5" passes the first two and is refused at the third.
                If Not IsNumeric(strLJA) Then
                    MsgBox("Apenas Numeros serão Aceitos", MsgBoxStyle.Information, "Ferramentas")
                    Return True
                End If

                If CDbl2(strLJA) <= 0 Then
                    MsgBox("Apenas Numeros maiores que zero (0) serão aceitos", MsgBoxStyle.Information, "Ferramentas")
                    Return True
                End If

                ' Refuses input containing either decimal separator, so only whole store numbers
                ' reach the SQL built later.
                If InStr(strLJA, ",") > 0 Or InStr(strLJA, ".") > 0 Then
                    MsgBox("Apenas Numeros inteiros serão aceitos", MsgBoxStyle.Information, "Ferramentas")
                    Return True
                End If


                ' Each ReadConfig call reads a key from the "Snack" section of the program INI.
                ' The third argument is the value used when the key is absent.
                strBdSnack = ComCLS.ReadConfig("Snack", "BdSnack", "SNC", "C:\ms\misterchefnet\misterchefnet.ini")

                strPathMDF = ComCLS.ReadConfig("Snack", "Path MDF", "C:\DBSNC\SNC\DataFiles\DTASNC_1.mdf", "C:\ms\misterchefnet\misterchefnet.ini")

                strPathLDF = ComCLS.ReadConfig("Snack", "Path LDF", "C:\DBSNC\SNC\LogFiles\LOGSNC_1.ldf", "C:\ms\misterchefnet\misterchefnet.ini")

                ' This offset is added to add-on codes in the add-on query further down.
                strSomaCodigoAdiconal = ComCLS.ReadConfig("Snack", "Soma Codigo Adicional", "9999", "C:\ms\misterchefnet\misterchefnet.ini")

                blnImportaAdicionais = False

                If MsgBox("Importar também os adicionais ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Ferramentas.net") = MsgBoxResult.Yes Then
                    blnImportaAdicionais = True

                    ' Offers the stored offset as the default answer. Once the answer passes the
                    ' same three checks used for the store number, it is written back to the INI,
                    ' so the next run proposes it again.
                    strSomaCodigoAdiconal = InputBox("Quantos " & vbFormFeed & "códigos" & vbFormFeed & " deseja adicionar aos adicionais ?", "Ferramentas", strSomaCodigoAdiconal)


                    If strSomaCodigoAdiconal.Trim = "" Then Return True

                    If Not IsNumeric(strSomaCodigoAdiconal) Then
                        MsgBox("Apenas Numeros serão Aceitos", MsgBoxStyle.Information, "Ferramentas")
                        Return True
                    End If

                    If CDbl2(strSomaCodigoAdiconal) <= 0 Then
                        MsgBox("Apenas Numeros maiores que zero (0) serão aceitos", MsgBoxStyle.Information, "Ferramentas")
                        Return True
                    End If

                    If InStr(strSomaCodigoAdiconal, ",") > 0 Or InStr(strSomaCodigoAdiconal, ".") > 0 Then
                        MsgBox("Apenas Numeros inteiros serão aceitos", MsgBoxStyle.Information, "Ferramentas")
                        Return True
                    End If

                    ComCLS.WriteFileINI("Snack", "Soma Codigo Adicional", strSomaCodigoAdiconal, "C:\ms\misterchefnet\misterchefnet.ini")

                End If


                If MsgBox("Importar os Produtos (Com Adicionais) do Sanack para loja (" & strLJA & ") ?" & vbCrLf & "OBS: O Banco do Snack ja deve estar atachado como (" & strBdSnack & ")", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Ferramentas.net") = vbNo Then
                    Return True
                End If

                ' DefaultButton2 makes No the preselected answer, because continuing deletes the
                ' store's existing products, groups and subgroups.
                If MsgBox("Todos os (Produtos, Grupos e Subgrupos) da loja (" & strLJA & ") serão EXCLUIDOS, deseja realmente continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Ferramentas.net") = MsgBoxResult.No Then
                    Return True
                End If

                strResult = CStr(0)


                ' DoEvents lets the form repaint the wait cursor and the status button before the
                ' long database work blocks the UI thread.
                Me.Cursor = Cursors.WaitCursor
                Me.btnAguarde.Visible = True
                Application.DoEvents()


                ' Builds the connection to the Snack database on the local instance, using the
                ' configured database name and the shared credentials. Pooling is switched off.
                strConexao = "data source=" & TestarInstancia(InstanciaDadosLocal, ConsultaNomePC()) & ";database=" & strBdSnack & "; UID=" & userIdMDB & "; pwd=" & pwdIdMDB & ";Pooling = false;"

                ' If that connection fails, the database is taken to be unattached. The user may
                ' attach it from the configured MDF and LDF paths; declining or a failed attach
                ' returns False before anything is deleted.
                If Not TestaConexaoLocal(strConexao) Then

                    If MsgBox("O banco (" & strBdSnack & ") Não esta atachado, deseja atachá-lo ?" _
                            & vbCrLf & "OBS: Abaixo o destino do MDF e do LDF Snack :" _
                            & vbCrLf & "MDF: (" & strPathMDF & ") !" _
                            & vbCrLf & "LDF: (" & strPathLDF & ") !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Ferramentas.net") = MsgBoxResult.No Then
                        Return False
                    End If

                    If Not DBUtil.AtacharSQL(strBdSnack, strPathMDF, strPathLDF) Then
                        MontaMsgBoxLocal("Erro ao atachar o banco do Snack!", 3, "Ferramentas.net")
                        Return False
                    End If

                End If


                ' Deletes the store's groups and subgroups, then its stock rows, before any
                ' insert. If the first delete succeeds and the second fails, the routine returns
                ' False with the groups already removed.
                If Not DBUtil.QueryExecuteBD(ConexaoDadosLocal, "DELETE FROM [GRUPO SUBGRUPO] Where Loja=" & crtNumero(strLJA), False, True, False) Then
                    Return False
                End If


                If Not DBUtil.QueryExecuteBD(ConexaoDadosLocal, "DELETE FROM ESTOQUE Where Loja=" & crtNumero(strLJA), False, True, False) Then
                    Return False
                End If

                ' Lists one row per group description used by Snack products. Because of the LEFT
                ' JOIN, products whose group code has no match produce a NULL description, and the
                ' loop below skips it.
                strSql = "SELECT " & vbCrLf
                strSql &= "	descricao_grp" & vbCrLf
                strSql &= "FROM " & vbCrLf
                strSql &= "    tsncprd0 " & vbCrLf
                strSql &= "LEFT JOIN " & vbCrLf
                strSql &= "    tsncgrp0 " & vbCrLf
                strSql &= "On " & vbCrLf
                strSql &= "    (" & strBdSnack & ".dbo.tsncprd0.codigo_grp = " & strBdSnack & ".dbo.tsncgrp0.codigo_grp)" & vbCrLf
                strSql &= "GROUP BY" & vbCrLf
                strSql &= "    " & strBdSnack & ".dbo.tsncgrp0.descricao_grp" & vbCrLf

                dsGrupos = ComCLS.RetornaDataSet(strConexao, strSql, False, True)

                If dsGrupos.Tables(0).Rows.Count <> 0 Then

                    For i = 0 To dsGrupos.Tables(0).Rows.Count - 1

                        ' Each non-null description becomes a subgroup of the store. The
                        ' ADICIONAIS subgroup and the parent "INTEGRACAO SNACK" group are created
                        ' only inside this block, so an empty group list skips all three kinds of
                        ' insert.
                        If Not IsDBNull(dsGrupos.Tables(0).Rows(i).Item("descricao_grp")) Then

                            descricao = CType(dsGrupos.Tables(0).Rows(i).Item("descricao_grp"), String)
                            ComCLS.GrupoSubgrupoInsert(ConexaoDados, descricao, "FERRAMENTAS", Now, "SUBGRUPO", "", strLJA, True, "", False, False, "")
                        End If


                    Next


                    If blnImportaAdicionais Then
                        ComCLS.GrupoSubgrupoInsert(ConexaoDados, strGrpADICIONAIS, "FERRAMENTAS", Now, "SUBGRUPO", "", strLJA, True, "", False, False, "")
                    End If

                    ComCLS.GrupoSubgrupoInsert(ConexaoDados, "INTEGRACAO SNACK", "FERRAMENTAS", Now, "GRUPO", "", strLJA, True, "", False, False, "")


                End If

                If Not dsGrupos Is Nothing Then
                    dsGrupos.Dispose()
                End If


                ' Selects products with their store price and tax fields. The WHERE clause filters
                ' on TSNCPLJ0 columns, so products with no price row for this store give NULLs
                ' there. Those rows fail the comparisons and drop out, which makes that LEFT JOIN
                ' act as an inner join. Results are ordered by description.
                strSql = " SELECT " & vbCrLf
                strSql &= "	" & strBdSnack & ".dbo.TSNCPRD0.CODIGO_PRD," & vbCrLf
                strSql &= "	" & strBdSnack & ".dbo.TSNCPRD0.DESCRICAO_PRD, " & vbCrLf
                strSql &= "	" & strBdSnack & ".DBO.TSNCPLJ0.PRECO_PLJ, " & vbCrLf
                strSql &= "	" & strBdSnack & ".DBO.TSNCPLJ0.situacaoTRIB_PRD,  " & vbCrLf
                strSql &= "	" & strBdSnack & ".DBO.TSNCPLJ0.INDICEICMS_PRD, " & vbCrLf
                strSql &= "	" & strBdSnack & ".DBO.TSNCGRP0.DESCRICAO_GRP, " & vbCrLf
                strSql &= "	" & strBdSnack & ".DBO.TSNCPRD0.DESCRICAO_PRD, " & vbCrLf
                strSql &= " 	" & strBdSnack & ".DBO.TSNCPRD0.DESCRICAO_PRD" & vbCrLf
                strSql &= " FROM " & vbCrLf
                strSql &= "    " & strBdSnack & ".dbo.TSNCPRD0 " & vbCrLf
                strSql &= " LEFT JOIN  " & vbCrLf
                strSql &= "	" & strBdSnack & ".dbo.TSNCPLJ0  " & vbCrLf
                strSql &= " On  " & vbCrLf
                strSql &= "	(" & strBdSnack & ".dbo.TSNCPRD0.CODIGO_PRD = " & strBdSnack & ".dbo.TSNCPLJ0.CODIGO_PRD) " & vbCrLf
                strSql &= " LEFT JOIN  " & vbCrLf
                strSql &= "	" & strBdSnack & ".DBO.TSNCGRP0  " & vbCrLf
                strSql &= " On  " & vbCrLf
                strSql &= "	(" & strBdSnack & ".DBO.TSNCPRD0.CODIGO_GRP = " & strBdSnack & ".DBO.TSNCGRP0.CODIGO_GRP) " & vbCrLf
                strSql &= " WHERE  " & vbCrLf
                strSql &= "	" & strBdSnack & ".DBO.TSNCPLJ0.SITUACAOTRIB_PRD <> 'Z' And  " & vbCrLf
                strSql &= "	" & strBdSnack & ".DBO.TSNCPrd0.Status_prd='D' And " & vbCrLf
                ' crtNumero wraps the validated store number, which is also the store the products
                ' are inserted into.
                strSql &= "	" & strBdSnack & ".DBO.TSNCPLJ0.Codigo_LJA =" & crtNumero(strLJA) & " And " & vbCrLf
                strSql &= "	" & strBdSnack & ".dbo.TSNCPRD0.CODIGO_PRD>0 " & vbCrLf
                strSql &= " ORDER BY " & vbCrLf
                strSql &= "	" & strBdSnack & ".dbo.TSNCPRD0.DESCRICAO_PRD " & vbCrLf


                dsGrupos = ComCLS.RetornaDataSet(strConexao, strSql, False, True)

                If dsGrupos.Tables(0).Rows.Count <> 0 Then

                    For i = 0 To dsGrupos.Tables(0).Rows.Count - 1

                        ' C_dsNullCampo is passed empty text as its fallback. A row is imported
                        ' only when both its code and its description yield non-empty text.
                        If C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "CODIGO_PRD", False, "") <> "" And C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "DESCRICAO_PRD", False, "") <> "" Then

                            ' Each product goes into stock under group "INTEGRACAO SNACK", with
                            ' its Snack group description as the subgroup and its price, ICMS
                            ' index and tax situation carried over. The description fills several
                            ' text fields. Mid(…, 1, 21) keeps at most the first 21 characters, so
                            ' "PASTEL DE QUEIJO ESPECIAL" becomes "PASTEL DE QUEIJO ESPE".
                            ' MaximaOrdemTouch is called again for each row with that row's
                            ' subgroup.
                            ComCLS.EstoqueInsertProduto(ConexaoDados, C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "CODIGO_PRD", False, ""), C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "DESCRICAO_PRD", False, ""), "FERRAMENTAS", "0", "0", "UN",
                                                 "INTEGRACAO SNACK", C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "DESCRICAO_GRP", False, ""), False, False, C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "PRECO_PLJ", False, ""), "0", "", "NENHUM", "1", "UN",
                                                 "", False, False, C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "INDICEICMS_PRD", False, ""), "", False, True, True, "0", C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "situacaoTRIB_PRD", False, ""), "", "", "", "", "0", strLJA, "0",
                                                 C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "DESCRICAO_PRD", False, ""), "0", C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "DESCRICAO_PRD", False, ""), C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "DESCRICAO_PRD", False, ""),
                                                 False, False, True, False, False, "67, 97, 161", "135, 206, 250", "NAVY", "", "", nullable, "0", "0", False, "I",
                                                 "0", False, False, False, "", False, False, False, False, "", False,
                                                 Mid(C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "DESCRICAO_PRD", False, ""), 1, 21), "0", False, "", "", "T", "T", "", False, "",
                                                 ComCLS.MaximaOrdemTouch(ConexaoDados, strLJA, False, C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "DESCRICAO_GRP", False, ""), False),
                                                 False, "", "", "", False, "", False, False, "", "", "", "",
                                                 False, False, False, False, False, False, False, "", False, False, False, False, False, False, 0, "", False,
                                                 "", "", "", "", "", "", "", "", "", "", "", "", "", "", nullable,
                                                 "", "", "", "", "", "", "", "", False, False, "", False, False, "", "", "", False, "")

                        End If

                    Next

                End If

                If Not dsGrupos Is Nothing Then
                    dsGrupos.Dispose()
                End If


                ' Add-ons are inserted only when the user chose to import them. They all go under
                ' the ADICIONAIS subgroup.
                If blnImportaAdicionais Then

                    strSql = "SELECT " & vbCrLf
                    ' The offset is added inside SQL and aliased back to codigo_esp. With offset
                    ' 9999, add-on code 5 is imported as product code 10004.
                    strSql &= "	tsncesp0.codigo_esp + " & strSomaCodigoAdiconal.Trim & "  'codigo_esp'," & vbCrLf
                    strSql &= "	descricao_esp, " & vbCrLf
                    strSql &= "	valorunitario_esp " & vbCrLf
                    strSql &= "FROM " & vbCrLf
                    strSql &= "    " & strBdSnack & ".dbo.TSNCESP0 " & vbCrLf
                    strSql &= " ORDER BY " & vbCrLf
                    strSql &= "    descricao_esp " & vbCrLf

                    dsGrupos = ComCLS.RetornaDataSet(strConexao, strSql, False, True)

                    If dsGrupos.Tables(0).Rows.Count <> 0 Then

                        For i = 0 To dsGrupos.Tables(0).Rows.Count - 1

                            ' Unlike products, add-ons are not checked for an empty code or
                            ' description. Their tax situation is fixed at "T" and their ICMS
                            ' index at "0". Their price comes from valorunitario_esp.
                            ComCLS.EstoqueInsertProduto(ConexaoDados, C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "codigo_esp", False, ""), C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "descricao_esp", False, ""),
                            "FERRAMENTAS", "0", "0", "UN", "INTEGRACAO SNACK", strGrpADICIONAIS, False, False, C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "valorunitario_esp", False, ""), "0", "",
                            "NENHUM", "1", "UN", "", False, False, "0", "", False, True, True, "0", "T", "", "", "", "", "0", strLJA, "0", C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "descricao_esp", False, ""),
                            "0", C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "descricao_esp", False, ""), C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "descricao_esp", False, ""), False, False, True, False, False,
                            "67, 97, 161", "135, 206, 250", "NAVY", "", "", nullable, "0", "0", False, "I",
                            "0", False, False, False, "", False, False, False, False, "", False,
                            Mid(C_dsNullCampo(dsGrupos.Tables(0).Rows(i), "descricao_esp", False, ""), 1, 21), "0", False, "", "", "T", "T", "", False, "",
                            ComCLS.MaximaOrdemTouch(ConexaoDados, strLJA, False, strGrpADICIONAIS, False),
                            False, "", "", "", False, "", False, False, "", "", "", "",
                            False, False, False, False, False, False, False, "", False, False, False, False, False, False, 0, "", False,
                            "", "", "", "", "", "", "", "", "", "", "", "", "", "", nullable,
                            "", "", "", "", "", "", "", "", False, False, "", False, False, "", "", "", False, "")

                        Next

                    End If

                End If

                Me.Cursor = Cursors.Default

                MsgBox("Produtos importados com sucesso !", vbInformation, "Ferramentas.net")

                Return True

            Loop While True

        Catch ex As Exception
            ' After the message, control runs through Finally and falls off the end of the
            ' function, which returns False.
            MsgBox(ex.Message)

        Finally


            ' Runs on every exit, including the early Returns: it hides the status button, resets
            ' its caption and restores the cursor.
            Me.btnAguarde.Visible = False
            Me.btnAguarde.Text = "Executando processo, aguarde..."

            Application.DoEvents()

            Me.Cursor = Cursors.Default

        End Try

    End Function


    ''' <summary>
    ''' Função com objetivo de fazer cadastro de unidades do arquivo de produtos
    ''' </summary>
    Private Sub unidadeCadastro()

        ' Fills the units table from the distinct units found in stock, but only when the user
        ' agrees and the table returns no row to the existence query.
        Dim oBanco As Util.Banco

        Dim strSQL As String = String.Empty

        Dim ds As DataSet

        Dim i As Integer

        Try

            If MsgBox("Deseja cadastrar as unidades existentes no cadastro de produtos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, paf_nome) = MsgBoxResult.Yes Then

                ' A True result from this single-row query on the units table stops the procedure,
                ' with the message treating it as units already registered.
                If ComCLS.CampoOptional(ConexaoDados, "select top 1 [unidade] from [unidades]", False, False, "unidade",
                                        "", "", "", "", "", "", "", "", "", "",
                                        "", "", "", "", "", "", "", "", "", "",
                                        "", "", "", "", "", "", "", "", "", "",
                                        "", "", "", "", "", "", "", "", "", "",
                                        "", "", "", "", "", "", "", "", "", "",
                                        "", "", "", "", "", "", "", "", "", "") Then

                    MsgBox("Não é possível realizar o procedimento, já existem unidades cadastradas!", MsgBoxStyle.Exclamation, paf_nome)
                    Exit Sub

                End If

                ' The first part lists each sale unit. The second adds purchase units only from
                ' rows where they differ from the sale unit. UNION ALL does not remove duplicates
                ' between the two parts, and the result column takes the name "unidade" from the
                ' first SELECT.
                strSQL &= "select distinct([unidade]) from [estoque] "
                strSQL &= "    union all "
                strSQL &= "select distinct([unidade compra]) from [estoque] where [unidade] <> [unidade compra]"

                oBanco = New Util.Banco(ConexaoDados)

                ds = oBanco.ds(strSQL, False)

                For i = 0 To ds.Tables(0).Rows.Count - 1

                    If Not IsDBNull(ds.Tables(0).Rows(i).Item("unidade")) Then

                        ' Stops at the first unit whose insert reports failure. Units inserted
                        ' before it stay in place, and no success message is shown.
                        If Not ComCLS.insereUnidade(CStr(ds.Tables(0).Rows(i).Item("unidade")), "", False, False) Then

                            Exit Sub

                        End If

                    End If
                Next

                ' After a For loop that never runs, i keeps its start value, 0. With one row it
                ' ends at 1. So this branch is reached only when the query returned no rows. Rows
                ' that were all NULL still count and lead to the success message.
                If i = 0 Then

                    MsgBox("Nenhuma unidade foi encontrada em seu cadstro de produtos!", MsgBoxStyle.Exclamation, paf_nome)
                    Exit Sub

                End If

                MsgBox("Cadastro realizado com sucesso, não esqueça de revisar o cadastro e acertar a descrição das unidades, caso contrário, terá problemas na geração do arquivo de SPED!", MsgBoxStyle.Information, paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Downloads an empty stock spreadsheet template over FTP into the Ms folder. It returns True
    ''' only when the download reports success. ComMsg False skips both the confirmation and the
    ''' completion message, so another routine can call it quietly.
    ''' </summary>
    Private Function PanilhaZerada(Optional ByVal ComMsg As Boolean = True) As Boolean

        Dim blnResult As Boolean = False

        Try

            If ComMsg Then

                If MsgBox("Fazer o download da planilha zerada ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exporta Excel") = vbNo Then
                    Return False
                End If

            End If


            Me.Cursor = Cursors.WaitCursor

            btnAguarde.Text = "Aguarde, baixando planilha..."
            Me.btnAguarde.Visible = True
            FrmEvento()

            Dim strArquivoZipDownload As String = "Planilha Estoque.xls"

            ' Any earlier copy is deleted first, so after a failed download no old file is left
            ' under the expected name.
            If File.Exists("C:\Ms\" & strArquivoZipDownload) Then
                File.Delete("C:\Ms\" & strArquivoZipDownload)
            End If

            If Not Frm_FuncoesFerramentas.DownloadFileFTP("C:\Ms\", "96700001/MisterChef", "www.fornecedor.example", "usuarioftp", "SENHA_FTP", strArquivoZipDownload, False) Then

                MsgBox("Ocorreu um erro ao baixar a planilha do ftp !", MsgBoxStyle.Critical, "Exporta Excel")
                ' Exit Try goes to Finally with blnResult still False.
                Exit Try
            Else
                If ComMsg Then
                    ' The file name has no ".zip", so Replace leaves it unchanged and the message
                    ' shows the same name that was downloaded.
                    MsgBox("A planilha foi baixada !" & vbCrLf & "Diretório: C:\Ms\" & Replace(strArquivoZipDownload, ".zip", ".xls"), MsgBoxStyle.Information, "Exporta Excel")
                End If
            End If

            blnResult = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return blnResult

    End Function

    ''' <summary>
    ''' Ensures the folder exists, creating it along with any missing parent folders. It returns
    ''' True if the folder already existed or was created, and False after showing the error when
    ''' creation throws.
    ''' </summary>
    Public Function ValidaCaminho(ByVal Caminho As String) As Boolean

        Dim blnRETORNO As Boolean = False

        Try

            If Not System.IO.Directory.Exists(Caminho) Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If

            blnRETORNO = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return blnRETORNO

    End Function


    ''' <summary>
    ''' Imports products from a spreadsheet the user picks. The steps run in order: two
    ''' confirmations, then closing running Excel instances, then choosing the file, then the
    ''' import. Any refusal or failed step leaves the result False. True is returned only when
    ''' ImportaPlanilha succeeds.
    ''' </summary>
    Private Function PanilhaImporta() As Boolean

        Dim blnResult As Boolean = False
        Dim strPlan As String

        Try

            If MontaMsgBoxLocal("Importar os Produtos de Planilha Excel?", 4, "Ferramentas.net") = MsgBoxResult.No Then
                blnResult = False
                Exit Try
            End If

            If MontaMsgBoxLocal("Essa rotina apaga os Produtos que já estão cadastrados!" + Chr(13) + "Continuar assim mesmo?", 5, "Ferramentas.net") = MsgBoxResult.No Then
                blnResult = False
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor

            btnAguarde.Text = "Verificando Aplicativos..."
            FrmEvento()

            ' Excel is closed before a file is chosen, after warning that unsaved work may be
            ' lost. Refusing that warning ends the routine.
            If Not FechaAplicativos("Excel", "Se houver planilhas de excel abertas, salve-as e feche-as, caso contrário serão encerradas automaticamente, e suas alterações podem não ser salvas, deseja continuar ?") Then
                Exit Try
            End If

            btnAguarde.Text = "Selecionando Planilha..."
            FrmEvento()

            strPlan = EscolhePlanilha()
            ' Empty text from EscolhePlanilha is treated as no file chosen and ends the routine
            ' without importing.
            If strPlan = "" Then Exit Try

            If Not ImportaPlanilha(strPlan) Then Exit Try

            blnResult = True


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Hides the status button and restores the cursor on every path, including each Exit
            ' Try above.
            Me.btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return blnResult

    End Function

End Class
