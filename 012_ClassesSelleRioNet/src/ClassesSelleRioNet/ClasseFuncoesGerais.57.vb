' Copies staged movements from folha_Inventario_Local into the main inventory sheet, then deletes
' each staged row once it has been applied. Each copy routine first flags its candidate rows with
' deletar=1, reads them back, calls the matching Folha_Inventario_Update_* routine, and deletes
' rows matching the same key and filter, updating a progress form between rows. Transfers are
' summed per product, date and store; counts are applied one by one by contador; CopiaFLI_Antigo
' handles every column of every staged row. Helpers build the stored-procedure insert, set the
' clock from the data server, append to a size-capped SQL log, hash an annex file and build a log
' path.
Imports System
Imports System.Web
Imports System.Transactions
Imports System.Text
Imports Util
Imports Util.Validador
Imports Util.Conversoes
Imports System.Web.Services
Imports system.Configuration
Imports System.Data.sqlclient
Imports System.Management
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Entidades
Imports RenroNex
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports RalreTix.Models

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Applies staged transfers out of a store. It returns True only when the loop over all groups
    ''' finishes, including when there is nothing to copy, and False when an exception reaches the
    ''' inner Catch. The caller owns the progress form, which is hidden, not closed, in every case.
    ''' </summary>
    Private Function CopiaFLI_Saida_Transferencia_Loja(ByVal FRM_pBar As FRM_Barra_Proporcao) As Boolean
        ' Starts as False so that any exception caught below leaves the result False.
        CopiaFLI_Saida_Transferencia_Loja = False
        Try
            _
                Dim strSelect As String, _
                strcodigo_produto, _
                strdata, _
                strloja, _
                strsaida_transferencia_loja As String
            Dim clsBanco As Banco
            Dim dsnGeral As DataSet
            Dim dtrGeral As DataRow, intContador As Integer
            Try
                ' The select below takes the staged transfers out with deletar=1, also ones marked
                ' by an earlier run. The delete then removes only those rows of each group, so rows staged
                ' after this mark are neither summed nor deleted.
                strSelect = "Update [folha_Inventario_Local] SET deletar=1 Where saida_transferencia_loja > 0"
                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                clsBanco.execute(strSelect, False)
                With FRM_pBar
                    .GbProporcao.Text = "  Aguarde...Selecionando Registros de SAIDA TRANSF. LOJAS "
                    .Show()
                End With
                ' One result row per product, date and store, holding the summed quantity. For
                ' example, two staged rows for product 10, store 1, on the same date with 3 and 2
                ' become one row with 5, and the update runs once with 5.
                strSelect = " SELECT " & vbCrLf
                strSelect += "    codigo_produto, " & vbCrLf
                strSelect += "    data, " & vbCrLf
                strSelect += "    loja, " & vbCrLf
                strSelect += "    SUM(saida_transferencia_loja) 'saida_transferencia_loja' " & vbCrLf
                strSelect += " FROM " & vbCrLf
                strSelect += "    [folha_Inventario_Local] " & vbCrLf
                strSelect += " WHERE " & vbCrLf
                strSelect += "    deletar=1 AND saida_transferencia_loja > 0 " & vbCrLf
                strSelect += " GROUP BY " & vbCrLf
                strSelect += "    codigo_produto, " & vbCrLf
                strSelect += "    data, " & vbCrLf
                strSelect += "    loja " & vbCrLf
                strSelect += " ORDER BY " & vbCrLf
                strSelect += "    Loja, " & vbCrLf
                strSelect += "    data, " & vbCrLf
                strSelect += "    codigo_produto " & vbCrLf

                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                dsnGeral = clsBanco.ds(strSelect, False)
                ' An empty result skips the loop, and the function still returns True.
                If dsnGeral.Tables(0).Rows.Count > 0 Then
                    For intContador = 0 To dsnGeral.Tables(0).Rows.Count - 1
                        dtrGeral = dsnGeral.Tables(0).Rows(intContador)
                        FRM_pBar.GbProporcao.Text = " Ajustando registro (" & intContador + 1 & _
                                                         ") de (" & dsnGeral.Tables(0).Rows.Count & ")..."
                        ' Lets the progress form repaint while this loop runs on the UI thread.
                        Application.DoEvents()
                        ' Each column is assigned to a String by implicit conversion, so a DBNull
                        ' here would throw, and the run would stop in the Catch with earlier
                        ' groups already applied and deleted.
                        strcodigo_produto = dtrGeral.Item("codigo_produto")
                        strdata = dtrGeral.Item("data")
                        strloja = dtrGeral.Item("loja")
                        strsaida_transferencia_loja = dtrGeral.Item("saida_transferencia_loja")
                        ' The update runs before the delete. If it throws, this group's staged
                        ' rows keep deletar=1 and are still in the table for a later run.
                        Folha_Inventario_Update_saida_transferencia_loja(strcodigo_produto, strsaida_transferencia_loja, strdata, strloja, False, Configuracoes.Config.ConexaoDados)
                        ' The delete uses the same key and the same deletar=1 and quantity > 0
                        ' filter as the select, so it removes exactly the rows that were summed,
                        ' and staged rows of other kinds for this key stay.
                        strSelect = " DELETE "
                        strSelect += "    folha_Inventario_Local "
                        strSelect += " WHERE "
                        strSelect += "    codigo_produto= " & Numero.banco(strcodigo_produto, False) & " AND "
                        strSelect += "    data= " & Util.Data.banco(strdata, False) & " AND "
                        strSelect += "    loja= " & Numero.banco(strloja, False) & " AND "
                        strSelect += "    deletar=1 AND saida_transferencia_loja > 0"
                        clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                        clsBanco.execute(strSelect, False)
                        ' (i+1)/count*100 never exceeds 100 inside the loop. With 3 rows the bar
                        ' goes to 33, 67 and 100, since CInt rounds 33.33 and 66.67.
                        If CDbl(intContador + 1) / _
                            CDbl(dsnGeral.Tables(0).Rows.Count) * 100 <= 100 Then
                            FRM_pBar.pBar.Value = CInt(100 * ((intContador + 1) / _
                                                               dsnGeral.Tables(0).Rows.Count))
                            Application.DoEvents()
                        End If
                    Next
                End If
                ' Reached only after every group has been updated and deleted.
                CopiaFLI_Saida_Transferencia_Loja = True

            Catch ex As Exception
                ' The error is shown to the user, not rethrown, so the caller learns of it only
                ' through the False result.
                MsgBox(ex.Message)
            End Try
        Finally
            ' Hide rather than Close, because the form belongs to the caller, which may show it
            ' again for the next copy.
            FRM_pBar.Hide()
        End Try

    End Function

    ''' <summary>
    ''' Same flow as the transfer-out copy, applied to the entrada_transferencia_loja column and its
    ''' own update routine. It returns True after a full pass, including an empty one, and False
    ''' after a caught exception.
    ''' </summary>
    Private Function CopiaFLI_Entrada_Transferencia_Loja(ByVal FRM_pBar As FRM_Barra_Proporcao) As Boolean
        CopiaFLI_Entrada_Transferencia_Loja = False
        Try
            _
                Dim strSelect As String, _
                strcodigo_produto, _
                strdata, _
                strloja, _
                strentrada_transferencia_loja As String
            Dim clsBanco As Banco
            Dim dsnGeral As DataSet
            Dim dtrGeral As DataRow, intContador As Integer
            Try
                ' Same marking rule as the transfer-out copy; the select takes the deletar=1 rows
                ' of transfers in only.
                strSelect = "Update [folha_Inventario_Local] SET deletar=1 Where entrada_transferencia_loja > 0"
                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                clsBanco.execute(strSelect, False)
                With FRM_pBar
                    .GbProporcao.Text = "  Aguarde...Selecionando Registros de  ENTRADA TRANSF. LOJAS  "
                    .Show()
                End With
                strSelect = " SELECT " & vbCrLf
                strSelect += "    codigo_produto, " & vbCrLf
                strSelect += "    data, " & vbCrLf
                strSelect += "    loja, " & vbCrLf
                strSelect += "    SUM(entrada_transferencia_loja) 'entrada_transferencia_loja' " & vbCrLf
                strSelect += " FROM " & vbCrLf
                strSelect += "    [folha_Inventario_Local] " & vbCrLf
                strSelect += " WHERE " & vbCrLf
                strSelect += "    deletar=1 AND entrada_transferencia_loja > 0 " & vbCrLf
                strSelect += " GROUP BY " & vbCrLf
                strSelect += "    codigo_produto, " & vbCrLf
                strSelect += "    data, " & vbCrLf
                strSelect += "    loja " & vbCrLf
                strSelect += " ORDER BY " & vbCrLf
                strSelect += "    Loja, " & vbCrLf
                strSelect += "    data, " & vbCrLf
                strSelect += "    codigo_produto " & vbCrLf

                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                dsnGeral = clsBanco.ds(strSelect, False)
                If dsnGeral.Tables(0).Rows.Count > 0 Then
                    For intContador = 0 To dsnGeral.Tables(0).Rows.Count - 1
                        dtrGeral = dsnGeral.Tables(0).Rows(intContador)
                        FRM_pBar.GbProporcao.Text = " Ajustando registro (" & intContador + 1 & _
                                                         ") de (" & dsnGeral.Tables(0).Rows.Count & ")..."
                        Application.DoEvents()
                        strcodigo_produto = dtrGeral.Item("codigo_produto")
                        strdata = dtrGeral.Item("data")
                        strloja = dtrGeral.Item("loja")
                        strentrada_transferencia_loja = dtrGeral.Item("entrada_transferencia_loja")
                        ' Receives the summed quantity for the group, not the individual staged
                        ' values.
                        Folha_Inventario_Update_entrada_transferencia_loja(strcodigo_produto, strentrada_transferencia_loja, strdata, strloja, False, Configuracoes.Config.ConexaoDados)
                        strSelect = " DELETE "
                        strSelect += "    folha_Inventario_Local "
                        strSelect += " WHERE "
                        strSelect += "    codigo_produto= " & Numero.banco(strcodigo_produto, False) & " AND "
                        strSelect += "    data= " & Util.Data.banco(strdata, False) & " AND "
                        strSelect += "    loja= " & Numero.banco(strloja, False) & " AND "
                        strSelect += "    deletar=1 AND entrada_transferencia_loja > 0"
                        clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                        clsBanco.execute(strSelect, False)
                        If CDbl(intContador + 1) / _
                            CDbl(dsnGeral.Tables(0).Rows.Count) * 100 <= 100 Then
                            FRM_pBar.pBar.Value = CInt(100 * ((intContador + 1) / _
                                                               dsnGeral.Tables(0).Rows.Count))
                            Application.DoEvents()
                        End If
                    Next
                End If
                CopiaFLI_Entrada_Transferencia_Loja = True

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Finally
            FRM_pBar.Hide()
        End Try

    End Function

    ''' <summary>
    ''' Applies staged inventory counts (Inventariado = 1). Unlike the transfer copies these rows
    ''' are not summed. Each row is applied on its own, and the progress form is hidden at the end.
    ''' </summary>
    Private Function CopiaFLI_Inventario(ByVal FRM_pBar As FRM_Barra_Proporcao) As Boolean
        CopiaFLI_Inventario = False
        Try
            _
                Dim strSelect As String, _
                strcodigo_produto, _
                strdata, _
                strloja, _
                strinventario, _
                strcontador As String
            Dim clsBanco As Banco
            Dim dsnGeral As DataSet
            Dim dtrGeral As DataRow, intContador As Integer
            Try
                ' Flags every counted row. The select and the deletes below touch only flagged
                ' rows.
                strSelect = "Update [folha_Inventario_Local] SET deletar=1 Where Inventariado = 1"
                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                clsBanco.execute(strSelect, False)
                With FRM_pBar
                    .GbProporcao.Text = "  Aguarde...Selecionando Registros de Vendas "
                    .Show()
                End With
                strSelect = " SELECT " & vbCrLf
                strSelect += "    codigo_produto, " & vbCrLf
                strSelect += "    data, " & vbCrLf
                strSelect += "    loja, " & vbCrLf
                strSelect += "    inventario, " & vbCrLf
                strSelect += "    contador " & vbCrLf
                strSelect += " FROM " & vbCrLf
                strSelect += "    [folha_Inventario_Local] " & vbCrLf
                strSelect += " WHERE " & vbCrLf
                strSelect += "    deletar=1 AND Inventariado = 1 " & vbCrLf
                ' Within one product, date and store, rows are applied in ascending contador
                ' order, so the highest contador is the last one passed to the update.
                strSelect += " ORDER BY " & vbCrLf
                strSelect += "    Loja, " & vbCrLf
                strSelect += "    data, " & vbCrLf
                strSelect += "    codigo_produto, " & vbCrLf
                strSelect += "    contador " & vbCrLf

                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                dsnGeral = clsBanco.ds(strSelect, False)
                If dsnGeral.Tables(0).Rows.Count > 0 Then
                    For intContador = 0 To dsnGeral.Tables(0).Rows.Count - 1
                        dtrGeral = dsnGeral.Tables(0).Rows(intContador)
                        FRM_pBar.GbProporcao.Text = " Ajustando registro (" & intContador + 1 & _
                                                         ") de (" & dsnGeral.Tables(0).Rows.Count & ")..."
                        Application.DoEvents()
                        strcodigo_produto = dtrGeral.Item("codigo_produto")
                        strdata = dtrGeral.Item("data")
                        strloja = dtrGeral.Item("loja")
                        strinventario = dtrGeral.Item("inventario")
                        strcontador = dtrGeral.Item("contador")

                        ' Passes this row's own inventario value. Several rows for the same key
                        ' mean several calls.
                        Folha_Inventario_Update_inventario(strcodigo_produto, strinventario, strdata, strloja, False, Configuracoes.Config.ConexaoDados)
                        strSelect = " DELETE "
                        strSelect += "    folha_Inventario_Local "
                        strSelect += " WHERE "
                        strSelect += "    codigo_produto= " & Numero.banco(strcodigo_produto, False) & " AND "
                        strSelect += "    data= " & Util.Data.banco(strdata, False) & " AND "
                        strSelect += "    loja= " & Numero.banco(strloja, False) & " AND "
                        strSelect += "    deletar=1 AND Inventariado = 1 AND "
                        ' Adding contador limits the delete to the one staged row just applied,
                        ' since several count rows can share product, date and store.
                        strSelect += "    contador= " & Numero.banco(strcontador, False)
                        clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                        clsBanco.execute(strSelect, False)
                        If CDbl(intContador + 1) / _
                            CDbl(dsnGeral.Tables(0).Rows.Count) * 100 <= 100 Then
                            FRM_pBar.pBar.Value = CInt(100 * ((intContador + 1) / _
                                                               dsnGeral.Tables(0).Rows.Count))
                            Application.DoEvents()
                        End If
                    Next
                End If
                CopiaFLI_Inventario = True

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Finally
            FRM_pBar.Hide()
        End Try

    End Function

    ''' <summary>
    ''' Applies every staged row column by column, in a fixed order: venda always, then entrada,
    ''' saida_almoxarifado, desperdicio, saida and entrada of transfers, and inventario, each only
    ''' when nonzero. It owns its progress form and closes and disposes it at the end. It returns
    ''' True only after the whole loop; with no staged rows it exits with False.
    ''' </summary>
    Public Function CopiaFLI_Antigo() As Boolean
        Dim FRM_pBar As New FRM_Barra_Proporcao
        Try
            _
                Dim strSelect As String, _
                strcodigo_produto, _
                strdata, _
                strloja, _
                strVenda, _
                strEntrada, _
                strSaldoInicial, _
                strSaidaAlmox, _
                strDesperdicio, _
                strSaidaTrans, _
                strEntradaTrans, _
                strAjuste, _
                strinventario, _
                strcusto_medio, _
                strCusto, _
                strContador As String
            ' Filled by CBool from the row, so a null inventariado would throw and end the run in
            ' the Catch.
            Dim sInvemtariado As Boolean
            Dim clsBanco As Banco
            Dim dsnGeral As DataSet
            Dim dtrGeral As DataRow, intContador As Integer
            Try
                FRM_pBar.Text = "  Aguarde...Ajustando folha inventário Local"
                FRM_pBar.pBar.Value = 0
                FRM_pBar.GbProporcao.Text = " Iniciando..."
                FRM_pBar.Show()
                ' A failed validation only shows a message, and processing continues. The same
                ' check is repeated before and after each update below.
                If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                    MsgBox("Erro ao validar atividades do importador")
                End If
                ' Turns null inventariado into 0 in the main sheet before any staged value is
                ' applied.
                strSelect = "Update [folha_Inventario] SET inventariado=0 where inventariado is null"
                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                clsBanco.execute(strSelect, False)

                ' Flags every staged row, unlike the copy routines, which flag only rows of their
                ' own kind.
                strSelect = "Update [folha_Inventario_Local] SET deletar=1"
                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                clsBanco.execute(strSelect, False)
                FRM_pBar.GbProporcao.Text = "  Aguarde...Selecionando Registros "
                Application.DoEvents()
                strSelect = " SELECT " & vbCrLf
                strSelect += " * " & vbCrLf
                strSelect += " FROM " & vbCrLf
                strSelect += " [folha_Inventario_Local] " & vbCrLf
                strSelect += " WHERE " & vbCrLf
                strSelect += " deletar=1 " & vbCrLf
                strSelect += " ORDER BY " & vbCrLf
                strSelect += " Loja, " & vbCrLf
                strSelect += " data, " & vbCrLf
                strSelect += " codigo_produto " & vbCrLf
                clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                dsnGeral = clsBanco.ds(strSelect, False)
                ' Exit Function leaves the result at its default False, and the Finally block
                ' still closes the form.
                If dsnGeral.Tables(0).Rows.Count = 0 Then Exit Function
                For intContador = 0 To dsnGeral.Tables(0).Rows.Count - 1
                    dtrGeral = dsnGeral.Tables(0).Rows(intContador)
                    FRM_pBar.GbProporcao.Text = " Ajustando registro (" & intContador + 1 & _
                                                         ") de (" & dsnGeral.Tables(0).Rows.Count & ")..."
                    Application.DoEvents()
                    strcodigo_produto = dtrGeral.Item("codigo_produto")
                    strdata = dtrGeral.Item("data")
                    strloja = dtrGeral.Item("loja")
                    strVenda = dtrGeral.Item("venda")
                    strEntrada = dtrGeral.Item("entrada")
                    strSaldoInicial = dtrGeral.Item("saldo_inicial")
                    strSaidaAlmox = dtrGeral.Item("saida_almoxarifado")
                    strDesperdicio = dtrGeral.Item("desperdicio")
                    strSaidaTrans = dtrGeral.Item("saida_transferencia_loja")
                    strEntradaTrans = dtrGeral.Item("entrada_transferencia_loja")
                    strAjuste = dtrGeral.Item("ajuste")
                    strinventario = dtrGeral.Item("inventario")
                    strcusto_medio = dtrGeral.Item("custo_medio")
                    strCusto = dtrGeral.Item("custo")
                    sInvemtariado = CBool(dtrGeral.Item("inventariado"))
                    strContador = dtrGeral.Item("contador")

                    If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If

                    ' Always called, even when venda is zero, because it also carries saldo
                    ' inicial, custo and custo médio into the sheet.
                    Folha_Inventario_Update_Venda(strcodigo_produto, strVenda, strdata, strloja, False, Configuracoes.Config.ConexaoDados, strSaldoInicial, strCusto, strcusto_medio)

                    If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If

                    ' A value that Numero.c_double reads as zero skips this update.
                    If Numero.c_double(strEntrada) <> 0 Then
                        Folha_Inventario_Update_Entrada(strcodigo_produto, strEntrada, strCusto, strdata, strloja, False, Configuracoes.Config.ConexaoDados, Nothing)
                    End If

                    If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If

                    If Numero.c_double(strSaidaAlmox) <> 0 Then
                        Folha_Inventario_Update_saida_almoxarifado(strcodigo_produto, strSaidaAlmox, strdata, strloja, False, Configuracoes.Config.ConexaoDados)
                    End If


                    If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If

                    If Numero.c_double(strDesperdicio) <> 0 Then
                        Folha_Inventario_Update_Despedicio(strcodigo_produto, strDesperdicio, strdata, strloja, False, Configuracoes.Config.ConexaoDados)
                    End If

                    If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If

                    If Numero.c_double(strSaidaTrans) <> 0 Then
                        Folha_Inventario_Update_saida_transferencia_loja(strcodigo_produto, strSaidaTrans, strdata, strloja, False, Configuracoes.Config.ConexaoDados)
                    End If

                    If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If

                    If Numero.c_double(strEntradaTrans) <> 0 Then
                        Folha_Inventario_Update_entrada_transferencia_loja(strcodigo_produto, strEntradaTrans, strdata, strloja, False, Configuracoes.Config.ConexaoDados)
                    End If


                    If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If


                    ' Or evaluates all three tests. With ajuste=5, inventario=0 and inventariado
                    ' False, the update still runs, but it receives inventario "0", because the
                    ' ajuste value itself is not passed.
                    If Numero.c_double(strAjuste) <> 0 Or Numero.c_double(strinventario) <> 0 Or sInvemtariado Then
                        Folha_Inventario_Update_inventario(strcodigo_produto, strinventario, strdata, strloja, False, Configuracoes.Config.ConexaoDados)
                    End If

                    If Not Folha_Inventario_Valida_Importador(FRM_pBar) Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If

                    ' Key plus contador removes only the staged row just applied. A row whose
                    ' update threw is never reached here.
                    strSelect = " DELETE "
                    strSelect += "    folha_Inventario_Local "
                    strSelect += " WHERE "
                    strSelect += "    codigo_produto= " & Numero.banco(strcodigo_produto, False) & " AND "
                    strSelect += "    data= " & Util.Data.banco(strdata, False) & " AND "
                    strSelect += "    loja= " & Numero.banco(strloja, False) & " AND "
                    strSelect += "    deletar=1  AND "
                    strSelect += "    contador= " & Numero.banco(strContador, False)
                    clsBanco = New Util.Banco(Configuracoes.Config.ConexaoDados)
                    clsBanco.execute(strSelect, False)
                    If CDbl(intContador + 1) / _
                        CDbl(dsnGeral.Tables(0).Rows.Count) * 100 <= 100 Then
                        FRM_pBar.pBar.Value = CInt(100 * ((intContador + 1) / _
                                                           dsnGeral.Tables(0).Rows.Count))

                        Application.DoEvents()
                    End If

                Next
                CopiaFLI_Antigo = True
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Finally
            ' This method created the form, so it closes and disposes it, even after an error.
            FRM_pBar.Close()
            FRM_pBar.Dispose()
            FRM_pBar = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a positional EXECUTE of the insert procedure. Arguments go in procedure order: data,
    ''' codigo_produto, loja, preco, preco_medio, saldo inicial, then the movement columns and the
    ''' inventariado flag. This order differs from the parameter list, where SaldoInicial comes
    ''' before preco, so reordering either side changes which value lands in which procedure
    ''' argument. Errors are passed to the caller.
    ''' </summary>
    Private Function Insere_Registro_Folha_Inventario(ByVal data As String, _
                                                      ByVal codigo_produto As String, _
                                                      ByVal Loja As String, _
                                                      ByVal cnn As String, _
                                                      ByVal SaldoInicial As String, _
                                                      ByVal preco As String, _
                                                      ByVal preco_medio As String, _
                                                      Optional ByVal venda As String = "", _
                                                      Optional ByVal entrada As String = "", _
                                                      Optional ByVal saida_almoxarifado As String = "", _
                                                      Optional ByVal Desperdicio As String = "", _
                                                      Optional ByVal saida_transf_loja As String = "", _
                                                      Optional ByVal entrada_transf_loja As String = "", _
                                                      Optional ByVal Inventario As String = "", _
                                                      Optional ByVal Inventariado As Boolean = False, _
                                                      Optional ByVal local As Boolean = False, _
                                                      Optional ByVal clsExecute As claConnection = Nothing) As Boolean
        ' A caller can pass its own claConnection; otherwise one is created on the configured data
        ' connection.
        If IsNothing(clsExecute) Then
            clsExecute = New claConnection(Configuracoes.Config.ConexaoDados)
        End If
        Insere_Registro_Folha_Inventario = False
        Try
            If cnn = "" Then
                cnn = Configuracoes.Config.ConexaoDados
            End If
            Dim strSelect As String
            ' local selects the procedure with the _Local suffix; otherwise the insert goes to the
            ' plain procedure.
            If local Then
                strSelect = "EXECUTE Folha_Inventario_Insert_Registro_Local "
            Else
                strSelect = "EXECUTE Folha_Inventario_Insert_Registro "
            End If


            strSelect &= Util.Data.banco(data, False)
            strSelect &= "," & Numero.banco(codigo_produto, False)
            strSelect &= "," & Numero.banco(Loja, False)
            strSelect &= "," & Numero.banco(preco, False)
            strSelect &= "," & Numero.banco(preco_medio, False)
            strSelect &= "," & Numero.banco(SaldoInicial, False)
            strSelect &= "," & Numero.banco(venda, False)
            strSelect &= "," & Numero.banco(entrada, False)
            strSelect &= "," & Numero.banco(saida_almoxarifado, False)
            strSelect &= "," & Numero.banco(Desperdicio, False)
            strSelect &= "," & Numero.banco(saida_transf_loja, False)
            strSelect &= "," & Numero.banco(entrada_transf_loja, False)
            strSelect &= "," & Numero.banco(Inventario, False)
            ' Booleano.banco turns the flag into its SQL form. The default False is sent when the
            ' caller does not pass it.
            strSelect &= "," & Booleano.banco(Inventariado)
            clsExecute.ExecutaComando(strSelect)
            Insere_Registro_Folha_Inventario = True


        Catch ex As Exception
            ' Rethrown so the caller decides how to report the failure. The result is True only
            ' when ExecutaComando returned without throwing.
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' When the local data source is not the GECF data server, writes a one-line batch file that
    ''' runs net time against Config.ServidorDados with /SET /Y, then starts it minimized. Errors
    ''' are shown in a message box.
    ''' </summary>
    Public Function AjusteRelogioServidorGECF() As Boolean
        Try
            If Config.dtSourceMDB <> Config.ServidorDadosGECF Then

                Dim str As String = "net time \\" & Config.ServidorDados & " /SET /Y"
                ' The command is written and run only when it contains none of the shell
                ' characters & | < > ^ " % and the file write reports success. Shell does not wait
                ' for the batch file to finish.
                If str.IndexOfAny("&|<>^""%".ToCharArray()) < 0 AndAlso Util.FileIO.Grava_Arquivo_Texto("C:\Ms\Sellerionet\AjusteRelogio.bat", str) Then
                    Shell("C:\Ms\Sellerionet\AjusteRelogio.bat", AppWinStyle.MinimizedFocus)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when no ECF is in use and the remote GECF option is on. Any other case, or
    ''' an exception, which is ignored, leaves it False.
    ''' </summary>
    Public Function Verifica_GECF_Remoto() As Boolean
        Verifica_GECF_Remoto = False
        Try
            ' And evaluates both sides. An exception from either one is swallowed and gives False.
            If Not UsandoECF And Config.Config_Perifericos_GECF_Remoto Then
                Return True
            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Appends one line to the SQL log, but only when GravaLogSql in the ini file is 1. The ini
    ''' file is read on every call, and other errors are ignored, so logging never interrupts the
    ''' caller.
    ''' </summary>
    Public Shared Sub GravaLog(ByVal Texto As String, Optional ByVal GravaHora As Boolean = True, Optional ByVal QuebraLinha As Boolean = True)
        Dim ArquivoLog As String

        ' Read outside the Try, so a failure reading the ini here reaches the caller. The default
        ' cap is 5 MB.
        Dim lmbTamanhoLogMb As String = Config.LeDadoArquivoIni("Geral", "TamanhoLogMb", "5", "C:\ms\sellerionet\sellerionet.ini")

        Try
            ' Non-numeric ini text makes CDbl throw, and the Catch then drops the line silently.
            If CDbl(Config.LeDadoArquivoIni("Geral", "GravaLogSql", "0", "C:\ms\sellerionet\sellerionet.ini")) <> 1 Then
                Exit Sub
            End If

            ArquivoLog = "c:\ms\sellerionet\MChefSql.log"
            ' The path actually used comes from FTPFlexivel.ComCLS.DefineArquivoLog.
            ArquivoLog = FTPFlexivel.ComCLS.DefineArquivoLog()

            ' A log path under the Windows system directory is never written, and the line is
            ' dropped.
            If ArquivoLog.ToUpper.Contains(ConfigDiretorioSistemaWindows.ToUpper) Then
                Exit Sub
            End If


            If Dir(ArquivoLog, FileAttribute.Archive) <> "" Then
                ' Size cap: with TamanhoLogMb = 5 the limit is 5*1024*1024 = 5,242,880 bytes. A
                ' larger file is deleted, and the new line starts a fresh file.
                If FileLen(ArquivoLog) > Converters.CDbl2(lmbTamanhoLogMb) * 1024 * 1024 Then Kill(ArquivoLog)
            End If


            Dim TextoLinha As String

            If GravaHora Then
                ' The timestamp and the text are separated by semicolons. MMM gives the month
                ' abbreviation of the current culture, and fffffff gives ten-millionths of a
                ' second.
                TextoLinha = Format(Date.Now, "dd/MMM/yy;HH:mm:ss.fffffff") & ";" & Texto
            Else
                TextoLinha = ";" & Texto
            End If

            If QuebraLinha Then
                ' Every line ends with a semicolon. The line break is added only when QuebraLinha
                ' is set, so several calls can build one line.
                TextoLinha &= ";" & vbNewLine
            Else
                TextoLinha &= ";"
            End If


            ' Written as ISO-8859-1, so accented Portuguese text keeps one byte per character.
            System.IO.File.AppendAllText(ArquivoLog, TextoLinha, Encoding.GetEncoding("ISO-8859-1"))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the MD5 of Anexo_III.txt, read from the PDV folder when that folder exists and from
    ''' Retaguarda otherwise. Only the folder is checked, not the file. On an exception the error is
    ''' logged through claErro and the function returns Nothing.
    ''' </summary>
    Public Shared Function GeraMD5AnexoIII() As String
        Try

            Dim clsMd5 As New Util.MD5
            Dim str As String
            Dim objDir As New System.IO.DirectoryInfo("C:\ms\sellerionet\PDV")
            If objDir.Exists Then
                str = clsMd5.GetMD5HashFile("C:\ms\sellerionet\PDV\Anexo_III.txt")
            Else
                str = clsMd5.GetMD5HashFile("C:\ms\sellerionet\Retaguarda\Anexo_III.txt")
            End If

            Return str
        Catch ex As Exception
            Dim objErro As New claErro
            objErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Builds the path &lt;application folder&gt;\Logs\&lt;assembly name&gt;.SQL.log. The Logs
    ''' folder is passed to VerificaDiretorio first, and on an exception the result is Nothing.
    ''' </summary>
    Private Function DefineArquivoLog() As String
        Try

            Dim logFile As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Logs")
            VerificaDiretorio(logFile)
            logFile = System.IO.Path.Combine(logFile, My.Application.Info.AssemblyName & ".SQL.log")

            Return logFile
        Catch ex As Exception

        End Try
    End Function

End Class

End Namespace
