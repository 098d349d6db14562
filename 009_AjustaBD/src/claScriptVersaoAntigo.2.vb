' Routines that bring the database in use into line with a reference database and repair derived
' data in it. They run SQL over the shared connection string lcConexao through executeQuery and
' ComCls. Two of them fill per-store values: purchase-delivery percentages and account plans, and
' the touch-screen button order of products. Two others empty reference tables and copy them again
' from the reference database. tablesCompare and fieldsCompare walk the table and column lists
' held in the grids, create whatever is missing, and report progress in gbxStatus and pbStatus.
' Every function logs exceptions and returns True only when it reaches its end.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports Util.Conversoes.Converters

Partial Public Class claScriptVersaoAntigo

    ''' <summary>
    ''' Fills the percentage and account-plan columns of delivered purchase orders, one store at a
    ''' time. The store list comes from the deliveries themselves. An empty list leaves lbRetorno
    ''' False, so the function reports failure even though there was nothing to do. The results of
    ''' the individual updates are not checked, so a True result means only that the loop finished
    ''' without an exception.
    ''' </summary>
    Private Function ajustaPlanoContasCompras() As Boolean
        Dim lbRetorno As Boolean = False
        Dim dst As DataSet
        Dim i As Integer
        Try
            dst = New DataSet

            If Not ComCls.RetornaConsulta(dst, lcConexao, "SELECT DISTINCT([Loja]) as [Loja] FROM [Pedidos Compras Entregues]", False, True) Then
                lbRetorno = False
                Exit Try
            End If

            If dst.Tables(0).Rows.Count = 0 Then
                Exit Try
            End If

            ' Rows with a zero invoice value get 0 first. Their [%] is then no longer null, so the
            ' later per-store share update skips them, and the sum in that update counts only
            ' positive values.
            executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[%] =  0 WHERE [Valor Total NF]=0 ", False)

            For i = 0 To dst.Tables(0).Rows.Count - 1
                If Not IsDBNull(dst.Tables(0).Rows(i)("Loja")) Then
                    ' Sets the row's share of its order's positive invoice total. Example: an
                    ' order with rows of 300 and 100 sums to 400, so they get 300/400*100 = 75 and
                    ' 25. Only rows with a null [%] and a matching [Contas a Pagar] row are
                    ' touched, because of the inner join.
                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[%] =(P.[Valor Total NF] / (Select Sum(G.[Valor Total NF]) from [Pedidos Compras Entregues] G where G.[Nº Pedido]= P.[Nº Pedido] and G.[Valor Total NF]>0) * 100) " & _
                    "FROM  [Pedidos compras Entregues] P " & _
                    " INNER JOIN   [Contas a Pagar] C ON P.[Nº Pedido] = C.[Nº Pedido]" & _
                    " WHERE  P.[%] is null and P.Loja = " & dst.Tables(0).Rows(i)("Loja"), False)

                    ' Copies the account plan from the matching payable only where it is blank, so
                    ' values already set are kept.
                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[Plano de Contas] = C.[Plano de Contas] " & _
                           " FROM  [Pedidos compras Entregues] P " & _
                           " INNER JOIN   [Contas a Pagar] C ON P.[Nº Pedido] = C.[Nº Pedido]" & _
                           " WHERE  (P.[Plano de Contas]  is null or P.[Plano de Contas]  = ''  ) and  P.Loja = " & dst.Tables(0).Rows(i)("Loja"), False)


                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[Plano de Contas2] = C.[Plano de Contas2]" & _
                           " FROM  [Pedidos compras Entregues] P " & _
                           " INNER JOIN   [Contas a Pagar] C ON P.[Nº Pedido] = C.[Nº Pedido]" & _
                           " WHERE  (P.[Plano de Contas2] is null or P.[Plano de Contas2] = ''  ) and  P.Loja = " & dst.Tables(0).Rows(i)("Loja"), False)

                    ' The 'NAO DEFINIDO' defaults must run after the two copies from [Contas a
                    ' Pagar]. They then fill only rows that found no payable plan. Run first, they
                    ' would leave no blank rows for the copies to fill.
                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[Plano de Contas] = 'NAO DEFINIDO'" & _
                          " FROM  [Pedidos compras Entregues] P" & _
                          " WHERE  (P.[Plano de Contas]  is null or P.[Plano de Contas]  = ''  ) and  P.Loja = " & dst.Tables(0).Rows(i)("Loja"), False)

                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[Plano de Contas2] = 'NAO DEFINIDO'" & _
                          " FROM  [Pedidos compras Entregues] P" & _
                          " WHERE  (P.[Plano de Contas2] is null or P.[Plano de Contas2] = ''  ) and  P.Loja = " & dst.Tables(0).Rows(i)("Loja"), False)
                End If
            Next

            lbRetorno = True

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return lbRetorno
    End Function

    ''' <summary>
    ''' Gives sequential [Ordem Touch] values to products that have none. naoExibeCardapio picks
    ''' which value of the "do not show in menu" flag is processed. The work only starts when
    ''' ProcuraCampos1 reports a product with that flag and a null order. Otherwise lbRetorno stays
    ''' False.
    ''' </summary>
    Private Function ajustaOrdemTouch(ByVal naoExibeCardapio As Boolean) As Boolean
        Dim lbRetorno As Boolean = False
        Dim dstLojas As DataSet
        Dim dstSubgrupos As DataSet
        Dim dstProdutos As DataSet
        Dim i, ii, iii As Integer
        Dim lcOrdem As String
        Dim lc_where As String
        Dim lcOrdemProduto As Integer

        Try
            dstLojas = New DataSet
            dstSubgrupos = New DataSet
            dstProdutos = New DataSet

            If naoExibeCardapio = True Then
                lc_where = "[Não exibir no Cardápio] = 1"
            Else
                lc_where = "[Não exibir no Cardápio] = 0"
            End If

            If ComCls.ProcuraCampos1("Código Produto", lcConexao, "SELECT [Código Produto] FROM [Estoque] WHERE " & lc_where & " AND [Ordem Touch] IS NULL", False) Then

                If Not ComCls.RetornaConsulta(dstLojas, lcConexao, "SELECT DISTINCT([Loja]) As [Loja] FROM [Estoque]", False, True) Then
                    lbRetorno = False
                    Exit Try
                End If

                For i = 0 To dstLojas.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dstLojas.Tables(0).Rows(i)("Loja")) Then
                        ' Subgroups are listed per store and only for products with the chosen
                        ' flag, so each store/subgroup pair is numbered on its own.
                        If Not ComCls.RetornaConsulta(dstSubgrupos, lcConexao, "SELECT DISTINCT([Subgrupo]) As [Subgrupo] FROM [Estoque] WHERE " & lc_where & " AND [Loja] = " & C_numCampo(dstLojas.Tables(0).Rows(i)("Loja"), False), False, True) Then
                            lbRetorno = False
                            Exit Try
                        End If

                        For ii = 0 To dstSubgrupos.Tables(0).Rows.Count - 1
                            If Not IsDBNull(dstSubgrupos.Tables(0).Rows(ii)("Subgrupo")) Then
                                ' Picks the unnumbered products of this store and subgroup,
                                ' leaving out best-seller products. They are ordered by button
                                ' text, so new numbers follow the button labels alphabetically.
                                If Not ComCls.RetornaConsulta(dstProdutos, lcConexao, "SELECT [Código Produto], [Ordem Touch], [Nome Produto] FROM [Estoque] WHERE " & lc_where & " AND ([Mais Vendidos] = 0 OR [Mais Vendidos] IS NULL) AND [Ordem Touch] IS NULL AND [Subgrupo] = " & C_strCampo(dstSubgrupos.Tables(0).Rows(ii)("Subgrupo"), False, 1, False) & " AND [Loja] = " & C_numCampo(dstLojas.Tables(0).Rows(i)("Loja"), False) & " ORDER BY [Texto Botão Touch]", False, True) Then
                                    lbRetorno = False
                                    Exit Try
                                End If

                                ' Reads the highest order already used in this subgroup and store.
                                ' The filter covers both flag values, so new numbers continue
                                ' after every numbered product of the subgroup. If the lookup
                                ' fails the whole routine stops with False.
                                If ComCls.CampoOptional(lcConexao, "SELECT MAX([Ordem Touch]) As [Ordem Touch] FROM [Estoque] WHERE [Ordem Touch] IS NOT NULL AND [Subgrupo] = " & C_strCampo(dstSubgrupos.Tables(0).Rows(ii)("Subgrupo"), False, 1, False) & " AND [Loja] = " & C_numCampo(dstLojas.Tables(0).Rows(i)("Loja"), False), False, True, "Ordem Touch") Then
                                    lcOrdemProduto = C_dblCampo(ComCls.Retorno1)
                                Else
                                    lbRetorno = False
                                    Exit Try
                                End If

                                For iii = 0 To dstProdutos.Tables(0).Rows.Count - 1
                                    If Not IsDBNull(dstProdutos.Tables(0).Rows(iii)("Código Produto")) Then
                                        ' Numbering continues from the current maximum. Example: a
                                        ' maximum of 7 and three products give 8, 9 and 10. The
                                        ' row index iii drives the count, so a product skipped for
                                        ' a null code still uses up a number.
                                        lcOrdem = lcOrdemProduto + iii + 1
                                        executeQuery("UPDATE [Estoque] SET [Ordem Touch] = " & C_numCampo(lcOrdem, False) & " WHERE [Código Produto] = " & C_numCampo(dstProdutos.Tables(0).Rows(iii)("Código Produto"), False) & " AND [Loja] = " & C_numCampo(dstLojas.Tables(0).Rows(i)("Loja"), False), False)

                                    End If
                                Next
                            End If
                        Next
                    End If

                Next

                ' Reached only when products needed numbering and every lookup succeeded.
                lbRetorno = True
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return lbRetorno
    End Function

    ''' <summary>
    ''' Replaces a fixed set of reference tables in database bd with the rows of the same tables in
    ''' the reference database. The source is reached through the server named by sourceConfig,
    ''' using a four-part name. Each table is emptied and then refilled. The first failing step ends
    ''' the routine with False, and tables already handled stay replaced.
    ''' </summary>
    Private Function TablesOriginal(ByVal bd As String) As Boolean
        Dim lbRetorno As Boolean = False
        Dim lcSql As String
        Dim lcCSVColunasTabela As String

        Try
            lcCSVColunasTabela = ""
            lcSql = ""

            'Funcionarios Cadastro Telas 
            If executeQuery("DELETE FROM [Funcionarios Cadastro Telas]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            ' The column list comes from the table in the current database and is used on both
            ' sides of INSERT ... SELECT. The source table must therefore have every one of those
            ' columns, and extra source columns are ignored.
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "Funcionarios Cadastro Telas", False, False)
            ' DELETE runs on lcConexao, but INSERT names database bd explicitly, so the refill is
            ' only correct when lcConexao points at bd.
            lcSql = "INSERT INTO [" & bd & "].dbo.[Funcionarios Cadastro Telas] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[Funcionarios Cadastro Telas]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'Tef Funções ADM 
            If executeQuery("DELETE FROM [Tef Funções ADM]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "Tef Funções ADM", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[Tef Funções ADM] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[Tef Funções ADM]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'TefADM 
            If executeQuery("DELETE FROM [TEFADM]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "TEFADM", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[TEFADM] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[TEFADM]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'IBGE Municipio 
            If executeQuery("DELETE FROM [IBGE Municipio]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "IBGE Municipio", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[IBGE Municipio] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[IBGE Municipio]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'IBGE UF 
            If executeQuery("DELETE FROM [IBGE UF]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "IBGE UF", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[IBGE UF] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[IBGE UF]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'CST COFINS 
            If executeQuery("DELETE FROM [CST COFINS]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "CST COFINS", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[CST COFINS] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[CST COFINS]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'CST PIS 
            If executeQuery("DELETE FROM [CST PIS]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "CST PIS", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[CST PIS] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[CST PIS]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'Vigência Campos SPED 
            If executeQuery("DELETE FROM [Vigencia_Campos_SPED]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "Vigencia_Campos_SPED", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[Vigencia_Campos_SPED] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[Vigencia_Campos_SPED]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'CST 
            If executeQuery("DELETE FROM [CST]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "CST", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[CST] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[CST]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'CST COFINS ENTRADA 
            If executeQuery("DELETE FROM [CST COFINS ENTRADA]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "CST COFINS ENTRADA", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[CST COFINS ENTRADA] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[CST COFINS ENTRADA]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If

            'CST PIS ENTRADA 
            If executeQuery("DELETE FROM [CST PIS ENTRADA]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "CST PIS ENTRADA", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[CST PIS ENTRADA] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [" & sourceConfig & "].[MISTERCHEFNET ORIGINAL].dbo.[CST PIS ENTRADA]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If
            ' Set only after all eleven tables have been emptied and refilled.
            lbRetorno = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return lbRetorno
    End Function

    ''' <summary>
    ''' Same delete-then-copy pattern for the printer codes table. Here the source is named with
    ''' three parts, so it is read from the reference database on the same server as the current
    ''' connection, not through sourceConfig.
    ''' </summary>
    Private Function ajustaImpressora(ByVal bd As String) As Boolean
        Dim lbRetorno As Boolean = False
        Dim lcSql As String
        Dim lcCSVColunasTabela As String

        Try
            lcSql = ""
            lcCSVColunasTabela = ""

            If executeQuery("DELETE FROM [ImpressorasCodigos]", False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lcCSVColunasTabela = ComCls.PreparaCamposInsert(lcConexao, "ImpressorasCodigos", False, False)
            lcSql = "INSERT INTO [" & bd & "].dbo.[ImpressorasCodigos] (" & lcCSVColunasTabela & ") SELECT " & lcCSVColunasTabela & " FROM [MISTERCHEFNET ORIGINAL].dbo.[ImpressorasCodigos]"
            If executeQuery(lcSql, False) = False Then
                lbRetorno = False
                Exit Try
            End If
            lbRetorno = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return lbRetorno
    End Function

    ''' <summary>
    ''' Loads the names of the current database's base tables into gdcComum. tablesCompare calls it
    ''' again after creating a table, so its positional comparison sees the new table. TABLE_TYPE is
    ''' the same on every row, so the ORDER BY sets no useful order.
    ''' </summary>
    Private Function tableLoads() As Boolean
        Dim lbRetorno As Boolean = False
        Dim lcSql As String

        Try
            lcSql = "SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_TYPE"

            If Not loadGrid(gdcComum, lcConexao, lcSql) Then
                lbRetorno = False
                Exit Try
            End If

            lbRetorno = True

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return lbRetorno
    End Function

    ''' <summary>
    ''' For each table of the reference list, compares its columns with those of the table in use,
    ''' by position, and creates a missing column where the names differ.
    ''' </summary>
    Private Function fieldsCompare() As Boolean
        Dim lbRetorno As Boolean = False
        Dim i As Integer
        Dim iii As Integer
        Dim lcTableName As String

        Try
            For iii = 0 To Me.gdvOriginal.RowCount - 1
                lcTableName = Me.gdvOriginal.GetRowCellDisplayText(iii, "TABLE_NAME")
                ' Each pass calls fieldsTable again, so after fieldsMake adds a column, the jump
                ' to proximo restarts the comparison from the first column. The loop ends only
                ' when every position matches.
                Do

                    'Compara campos
                    If Not fieldsTable(lcTableName) Then
                        lbRetorno = False
                        Exit Try
                    End If

                    ' Fewer reference columns than current ones means the reference database is
                    ' older. The routine then shows a warning and returns False.
                    If gdvOriginal_C.RowCount < gdvComum_C.RowCount Then
                        MsgBox("O banco de dados original (tabela " & lcTableName & ") está com uma versão anterior ao banco de dados em uso, não é possível atualizar!", MsgBoxStyle.Exclamation, "bd.net")
                        Exit Try
                    End If

                    For i = 0 To gdvOriginal_C.RowCount - 1

                        ' With a single column the denominator would be zero, so the bar is set to
                        ' 100 directly. Otherwise, for example, 5 columns at i = 2 give 2/4*100 =
                        ' 50. Both assume the bar's Maximum is 100, which tablesCompare restores
                        ' when it ends successfully.
                        If gdvOriginal_C.RowCount - 1 = 0 Then
                            pbStatus.Value = 100
                        Else
                            pbStatus.Value = (i / (gdvOriginal_C.RowCount - 1)) * 100
                        End If

                        gbxStatus.Text = "Comparando  [" & lcTableName & "]/campos [" & Me.gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_NAME") & "] [" & i + 1 & " de " & gdvOriginal_C.RowCount & "] ..."
                        frmEvent()

                        ' The match is exact, case included, unlike the table-name match in
                        ' tablesCompare.
                        If Not Me.gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_NAME") = Me.gdvComum_C.GetRowCellDisplayText(i, "COLUMN_NAME") Then
                            gbxStatus.Text = "Criando campo [" & Me.gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_NAME") & "] ..."
                            frmEvent()

                            If fieldsMake(lcTableName, i) Then
                                GoTo proximo
                            Else
                                MsgBox("Ocorreu um erro ao criar o campo (" & Me.gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_NAME") & ") na tabela (" & lcTableName & ")", MsgBoxStyle.Critical, "bd.net")
                                Exit Try
                            End If
                        End If
                    Next
                    Exit Do
proximo:
                Loop
            Next

            lbRetorno = True

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return lbRetorno
    End Function

    ''' <summary>
    ''' Compares the reference table list (gdvOriginal) with the current one (gdvComum) position by
    ''' position. A differing name is taken as a missing table, which tableMake creates. The routine
    ''' returns False after a warning if the reference list is shorter, or after an error message if
    ''' creation fails.
    ''' </summary>
    Private Function tablesCompare() As Boolean
        Dim lbRetorno As Boolean = False
        Dim iii As Integer

        Try
            If Me.gdvOriginal.RowCount < Me.gdvComum.RowCount Then
                MsgBox("O banco de dados original está com uma versão anterior ao banco de dados em uso, não é possível atualizar!", MsgBoxStyle.Exclamation, "bd.net")
                Exit Try
            End If

            gbxStatus.Text = "Comparando tabelas ..."
            frmEvent()

            ' After a table is created, tableLoads reloads the current list, and the jump to
            ' atualizado rescans from the first table. The scan repeats until a full pass finds
            ' every position equal.
            Do
                pbStatus.Maximum = Me.gdvOriginal.RowCount - 1
                For iii = 0 To Me.gdvOriginal.RowCount - 1
                    gbxStatus.Text = "Comparando tabela [" & Me.gdvOriginal.GetRowCellDisplayText(iii, "TABLE_NAME") & "] [" & iii + 1 & " de " & Me.gdvOriginal.RowCount & "] ..."
                    pbStatus.Value = iii
                    frmEvent()

                    ' Names are compared in upper case, so tables that differ only in letter case
                    ' count as the same.
                    If Not UCase(Me.gdvOriginal.GetRowCellDisplayText(iii, "TABLE_NAME")) = UCase(Me.gdvComum.GetRowCellDisplayText(iii, "TABLE_NAME")) Then
                        gbxStatus.Text = "Criando tabela [" & Me.gdvOriginal.GetRowCellDisplayText(iii, "TABLE_NAME") & "] ..."
                        frmEvent()

                        If tableMake(iii) Then
                            tableLoads()
                            GoTo atualizado
                        Else
                            MsgBox("Ocorreu um erro ao criar a tabela (" & Me.gdvOriginal.GetRowCellDisplayText(iii, "TABLE_NAME") & ")", MsgBoxStyle.Critical, "bd.net")
                            Exit Try
                        End If
                    End If
                Next
                Exit Do
atualizado:
            Loop

            pbStatus.Maximum = 100
            lbRetorno = True

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return lbRetorno
    End Function

End Class
