' Registers a fiscal printer (ECF) in the remote and local ECFs tables, copies a table from a
' remote database into the local one, and asks stored procedures for the next NFD or NF-e number.
' ColocaECFemPAF looks up the printer's CNIEE code, then inserts or completes the printer row
' remotely (only when the terminal is online) and always locally. tabelaCopia deletes the local
' rows, reads the source rows and bulk-inserts them, then stamps the copy time. The number
' generators wrap ProcuraCampos1 and report only success or failure.
Imports System.Data.SqlClient
Imports ElroTor
Imports System.Drawing.Printing
Imports System.Security
Imports Util.Documento
Imports Util.Conversoes
Imports Util.Validacoes
Imports IntegracaoSocioTorcedor

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    Public Function ColocaECFemPAF(ByVal NumeroECF As String, ByVal SerieECF As String, ByVal CaixaNumero As String, ByVal ModeloECF As String, ByVal MarcaECF As String, ByVal TipoFisicoEcf As String, ByVal VersaoSBEcf As String, ByVal DataHoraSWBasico As String) As Boolean
        Try
            ' Dots are stripped from the stored version so that a stored "01.00.02" matches a
            ' parameter of "010002"; each parameter has Chr(0) padding removed and is trimmed
            ' first.
            Dim S As String = "SELECT [CNIEE] FROM [TabelaCNIEE] WHERE [Tipo] = {0} AND [Marca] = {1} AND [Modelo] = {2} AND REPLACE([VersaoSB], '.', '') = {3}"
            S = String.Format(S, crtTexto(TipoFisicoEcf.Replace(Chr(0), "").Trim()), crtTexto(MarcaECF.Replace(Chr(0), "").Trim()), crtTexto(ModeloECF.Replace(Chr(0), "").Trim()), crtTexto(VersaoSBEcf.Replace(Chr(0), "").Trim()))

            ' ProcuraCampos1 leaves the value it read in Retorno1, which becomes the CNIEE passed
            ' to ECFs_Insert.
            ProcuraCampos1("CNIEE", Configuracoes.Config.ConexaoDados, S, Configuracoes.Config.TemWEB)
            Dim cnieeEcf As String = Retorno1

            Dim S2 As String = ""
            ' Built once and reused for both the remote and the local insert, so both databases
            ' get identical values.
            S2 = "Execute ECFs_Insert " & crtNumero(NumeroECF) & "," & crtTexto(SerieECF) & "," & crtNumero(CaixaNumero) & "," & crtTexto(Configuracoes.Config.ConfigCNPJ) & "," & crtTexto(ModeloECF) & "," & crtTexto(MarcaECF) & "," & crtTexto(TipoFisicoEcf) & "," & crtTexto(VersaoSBEcf) & "," & crtdtHora(DataHoraSWBasico) & "," & crtTexto(Configuracoes.Config.ConfigIE) & "," & crtTexto(cnieeEcf)

            ' Existence is checked by series plus the configured caixa number, not the CaixaNumero
            ' parameter.
            S = "Select  [Serie ECF],[modelo ecf], [marca ecf], [tipo ecf], [versao do sb]  from ECFs where [Serie ECF] = " & crtTexto(SerieECF) & " AND [Nº Caixa] = " & Configuracoes.Config.CaixaNumero

            ' When the terminal is offline the remote database is skipped entirely, but the local
            ' one below is still written.
            If Not Me.TerminalOffLine Then
                Dim DS As DataSet = RetornaDataSet(Configuracoes.Config.ConexaoDados, S, False, True)
                If DS.Tables(0).Rows.Count = 0 Then
                    If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, S2, False) = False Then
                        Return False
                    End If
                Else
                    ' An existing remote row is completed through ECFs_Update when any of the four
                    ' descriptive columns is null or empty. The update takes the insert's
                    ' arguments except the CNIEE value.
                    If IsDBNull(DS.Tables(0).Rows(0).Item("modelo ecf")) Or DS.Tables(0).Rows(0).Item("modelo ecf").ToString = "" Or _
                        IsDBNull(DS.Tables(0).Rows(0).Item("marca ecf")) Or DS.Tables(0).Rows(0).Item("marca ecf").ToString = "" Or _
                        IsDBNull(DS.Tables(0).Rows(0).Item("tipo ecf")) Or DS.Tables(0).Rows(0).Item("tipo ecf").ToString = "" Or _
                        IsDBNull(DS.Tables(0).Rows(0).Item("versao do sb")) Or DS.Tables(0).Rows(0).Item("versao do sb").ToString = "" Then
                        If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, "Execute ECFs_Update " & crtNumero(NumeroECF) & "," & crtTexto(SerieECF) & "," & crtNumero(CaixaNumero) & "," & crtTexto(Configuracoes.Config.ConfigCNPJ) & "," & crtTexto(ModeloECF) & "," & crtTexto(MarcaECF) & "," & crtTexto(TipoFisicoEcf) & "," & crtTexto(VersaoSBEcf) & "," & crtdtHora(DataHoraSWBasico) & "," & crtTexto(Configuracoes.Config.ConfigIE), False) = False Then
                            Return False
                        End If
                    End If
                End If
            End If

            Dim ds1 As DataSet = RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, S, False, True)
            If ds1.Tables(0).Rows.Count = 0 Then
                If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, S2, False) = False Then
                    Return False
                End If
            Else
                ' Here AndAlso binds tighter than Or, and DBNull converts to an empty string, so
                ' the update runs when any of the four columns is DBNull.
                If IsDBNull(ds1.Tables(0).Rows(0).Item("modelo ecf")) AndAlso ds1.Tables(0).Rows(0).Item("modelo ecf").ToString = "" Or _
                    IsDBNull(ds1.Tables(0).Rows(0).Item("marca ecf")) AndAlso ds1.Tables(0).Rows(0).Item("marca ecf").ToString = "" Or _
                    IsDBNull(ds1.Tables(0).Rows(0).Item("tipo ecf")) AndAlso ds1.Tables(0).Rows(0).Item("tipo ecf").ToString = "" Or _
                    IsDBNull(ds1.Tables(0).Rows(0).Item("versao do sb")) AndAlso ds1.Tables(0).Rows(0).Item("versao do sb").ToString = "" Then
                    If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, "Execute ECFs_Update " & crtNumero(NumeroECF) & "," & crtTexto(SerieECF) & "," & crtNumero(CaixaNumero) & "," & crtTexto(Configuracoes.Config.ConfigCNPJ) & "," & crtTexto(ModeloECF) & "," & crtTexto(MarcaECF) & "," & crtTexto(TipoFisicoEcf) & "," & crtTexto(VersaoSBEcf) & "," & crtdtHora(DataHoraSWBasico) & "," & crtTexto(Configuracoes.Config.ConfigIE), False) = False Then
                        Return False
                    End If
                End If
            End If

            Return True

        Catch ex As System.Exception
            ' After logging, the function ends without a Return, so the caller receives False.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    Public Function tabelaCopia(ByVal tabela As String, ByVal source As String, ByVal data As String, ByVal banco As String, ByVal whereLoja As String, ByVal Destino As String, ByRef con As claConnection, ByVal whereLojaForDel As String) As Boolean
        Dim comando As String
        Dim comandoDel As String
        Dim whereData As String
        ' CLIENTES and LOJA_USUARIO are special-cased. LOJA_USUARIO is always emptied completely.
        ' Every other table loses only the rows matched by whereLojaForDel.
        If Not UCase(tabela) = "CLIENTES" And Not UCase(tabela) = "LOJA_USUARIO" Then
            comando = "DELETE [" & tabela & "] " & whereLojaForDel
        ElseIf UCase(tabela) = "LOJA_USUARIO" Then
            comando = "DELETE [" & tabela & "] "
        Else
            If data = "" Then
                comando = "DELETE [" & tabela & "] " & whereLojaForDel
            Else
                ' Incremental copy of Clientes: only clients updated after data are removed and
                ' reloaded. Their codes and their stores are collected separately.
                Dim DTClientes As DataTable = GetDataTable(Configuracoes.Config.ConexaoDados, "SELECT [Código Cliente] FROM " & "[" & banco & "].dbo.[Clientes] WHERE [Data Atualização] > " & Util.Data.banco(data, True), True)
                Dim DTLojas As DataTable = GetDataTable(Configuracoes.Config.ConexaoDados, "SELECT DISTINCT [Loja] FROM " & "[" & banco & "].dbo.[Clientes] WHERE [Data Atualização] > " & Util.Data.banco(data, True), True)
                Dim DelClientes As String = ""
                Dim DelLojas As String = ""
                ' Joins the values with ", ", so codes 10 and 12 become "10, 12" for fn_Split.
                For count As Integer = 0 To DTClientes.Rows.Count - 1
                    If count > 0 Then
                        DelClientes = DelClientes + ", "
                    End If
                    DelClientes = DelClientes + DTClientes.Rows(count)(0).ToString
                Next
                For count As Integer = 0 To DTLojas.Rows.Count - 1
                    If count > 0 Then
                        DelLojas = DelLojas + ", "
                    End If
                    DelLojas = DelLojas + DTLojas.Rows(count)(0).ToString
                Next
                ' Deletes a client when its code is in the code list and its Loja is in the store
                ' list, so the two lists are matched independently rather than as pairs.
                comandoDel = "DELETE [" & tabela & "] WHERE [" & tabela & "].[Código Cliente] IN (SELECT * from dbo.fn_Split(" & crtTexto(DelClientes) & ", ','))" & _
                " " & " AND [Clientes].[Loja] IN (SELECT * from dbo.fn_Split(" & crtTexto(DelLojas) & ", ','))"
                comando = comandoDel
                ' Appends the date filter to whereLoja with AND if whereLoja already has a WHERE,
                ' otherwise starts one. In every other branch whereData stays Nothing and adds
                ' nothing to the SELECT.
                whereData = IIf(InStr(UCase(whereLoja), "WHERE") > 0, " AND ", " WHERE ") & "[Data Atualização] > " & crtdtHora(data)
            End If
        End If

        ' Failures here and below are raised as exceptions with no message. They are not returned
        ' as False, so callers must catch.
        If Not con.ExecutaComando(comando) Then
            Throw New Exception
        End If
        Util.Formulario.evento()

        Dim Temidentidade As Boolean = con.TemIdentidade(tabela)

        Dim Campos As String = con.GetCampos(tabela, String.Empty)

        If UCase(tabela) = "LOJAS" Then
            ' The Lojas table identifies the store by [Código Loja], so the caller's [Loja] filter
            ' is rewritten to match.
            whereLoja = whereLoja.Replace("[Loja]", "[Código Loja]")
        End If

        ' For CLIENTES the [Contador] column is dropped from the field list. A null
        ' PER_REDUCAO_BC_ICMS is read as 0 under its own name, so the bulk copy sees the same
        ' column names.
        comando = "SELECT " & IIf(tabela.ToUpper = "CLIENTES", Campos.Replace(", [Contador]", ""), Campos).Replace("[PER_REDUCAO_BC_ICMS]", "ISNULL([PER_REDUCAO_BC_ICMS], 0) AS [PER_REDUCAO_BC_ICMS]") & " FROM [" & banco & "].dbo.[" & tabela & "] " & whereLoja & whereData

        Dim DT As DataTable = GetDataTable(Configuracoes.Config.ConexaoDados, comando, True)

        ' KeepIdentity is chosen when the table has an identity column, so the source's identity
        ' values are written instead of new ones being generated.
        Dim bulkCopy As SqlBulkCopy = New SqlBulkCopy(Configuracoes.Config.ConexaoDadosLocal, IIf(Temidentidade, SqlBulkCopyOptions.KeepIdentity, SqlBulkCopyOptions.Default))

        Try
            Dim tableMapping As Hashtable = New Hashtable()
            tableMapping = Me.prepararMapeamentoCampos(DT, Configuracoes.Config.ConexaoDados, tabela)
            Dim origem As String = ""

            ' Each mapping value is the destination column. The same name upper-cased is the key
            ' that yields the source column.
            For Each origem In tableMapping.Values
                bulkCopy.ColumnMappings.Add(tableMapping.Item(origem.ToUpper), origem)
            Next

            ' Zero removes the bulk copy timeout, so large tables are not cut off.
            bulkCopy.BulkCopyTimeout = 0

            bulkCopy.DestinationTableName = "[" & tabela & "]"
            bulkCopy.WriteToServer(DT)
            bulkCopy.Close()
        Finally
            CType(bulkCopy, IDisposable).Dispose()
        End Try

        ' Records the copy time for this table once the delete and the bulk insert have both
        ' succeeded.
        If Not con.ExecutaComando("UPDATE [Tabelas Copiar Local] SET [Ultima Atualização] = GETDATE() WHERE [Tabela] = " & Util.Texto.banco(tabela, 0, False)) Then
            Throw New Exception
        End If

        tabelaCopia = True

    End Function

    Public Function GeraNumeroNFD(ByVal StringConnR As String, Optional ByVal arzWEB As Boolean = False) As Boolean

        Dim Saida As Boolean = False

        Try
            ' Only success is reported; the generated number is not returned by this function.
            If ProcuraCampos1("Nº NFD Atual", StringConnR, "Execute Nota_Fiscal_Gera_Proximo_Numero", arzWEB) = True Then

                Saida = True

                ' Exit Try jumps past the Catch block to the Return, which then returns True.
                Exit Try

            Else
                MsgBox("Erro ao gerar nº de nota fiscal !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Saida = False
            End If

        Catch ex As System.Exception

            ' An exception shows its message and leaves Saida False.
            MsgBox(ex.Message)

        End Try

        Return Saida

    End Function

    Public Function GeraNumeroNFe(ByVal StringConnR As String, ByVal arzWEB As Boolean) As Boolean

        Dim Saida As Boolean = False

        Try
            ' The configured store is passed to the procedure as its argument.
            If ProcuraCampos1("NUM_NFE_ATUAL", StringConnR, "Execute NFE_Gera_Proximo_Numero " & ConfigLoja, arzWEB) = True Then

                Saida = True

                Exit Try

            Else
                MsgBox("Erro ao gerar nº de NF-e !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Saida = False
            End If

        Catch ex As System.Exception

            MsgBox(ex.Message)

        End Try

        Return Saida

    End Function

End Class
End Namespace
