' Copies a store's product registry between databases for the export form. CopiaWS runs the
' per-store web-service copy as a fixed sequence of steps and ends with CopiaProdutosWS, which
' deletes the store's Estoque rows and reinserts them. CopyEstoqueFornecedores moves a store's
' EstoqueFornecedores rows from SQL Server into an OLE DB file, through a linked server when the
' INI enables it and otherwise row by row with generated INSERT statements. The button handler
' reloads the grid of stores the current user may access, but only after ValidaUltimaImportacao
' succeeds. Every method shown catches its own exceptions and shows them in a message box.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System
Imports DevExpress.XtraGrid.Columns
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports System.Data.OleDb
Imports System.ServiceModel
Imports IntegracaoSocioTorcedor.IntegracaoFacade
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports Util.Conversoes.Converters


Partial Public Class FRM_Exporta_Cadastro_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after every row has been passed to ComCLS.EstoqueInsertProduto. A null
    ''' data set, a failed delete or any exception returns False. The parameter goes through
    ''' crtNumero into both the read and the delete, so both act on the same store.
    ''' </summary>
    Private Function CopiaProdutosWS(ByVal Loja As String) As Boolean

        Dim retorno As Boolean = False
        Dim ds As DataSet
        Dim erro As String

        Try


            erro = "Erro ao importar informações do WebService"
            ' Rows are read in product-code order before anything is deleted, so a failed read
            ' leaves the store's products as they were. If none come back, the loop is skipped and
            ' the store ends with no products while the function still returns True.
            ds = ComCLS.RetornaDataSet("", "Select * From Estoque Where Loja=" & crtNumero(Loja) & " ORDER BY [Código Produto]", True, True)
            ' GoTo saida leaves the Try at once, so nothing has been deleted yet and the result
            ' stays False.
            If ds Is Nothing Then GoTo saida

            ' The store's Estoque rows are deleted next, so the inserts below don't duplicate
            ' them. If an insert then fails partway, the store keeps only the rows inserted
            ' before the failure.
            Dim strSql As String = "Delete Estoque " & _
                                    "Where Loja=" & crtNumero(Loja)


            ' The delete runs on ConexaoDados, the same connection each insert below receives. The
            ' message built above is shown only for this failure; insert errors reach the Catch
            ' instead.
            If Not QueryExecuteBD(ConexaoDados, strSql, False, True, False) Then
                MsgBox(erro, MsgBoxStyle.Critical, paf_nome)
                GoTo saida
            End If

            ' Rows are inserted in the order they were read, that is by product code. Each
            ' argument comes from the same m-th DataRow through C_dsNullCampo.
            For m As Integer = 0 To ds.Tables(0).Rows.Count - 1

                ' Arguments are positional and must follow the parameter order of
                ' EstoqueInsertProduto. Two columns are converted here: CSOSN_Entrada with CBool
                ' and Quantidade Maxima Adicionais with CType to Integer. If either value can't be
                ' converted, the cast throws, the Catch shows the message and the function returns
                ' False. The literal False after Integracao Chopp Control and the trailing empty
                ' strings, Nothing and False values are the same for every copied product and are
                ' not read from the row.
                ComCLS.EstoqueInsertProduto(
                                        ConexaoDados,
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Código Produto"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Nome Produto"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Operador"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Quantidade Estoque"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Quantidade Mínima"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Unidade"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Grupo"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Subgrupo"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Produto Composto"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Não Exibir no Cardápio"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Preço Venda"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Preço Compra"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Fornecedor"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Local Impressão"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Dividido Por"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Unidade Compra"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Tecla Terminal"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Pesável"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Processado"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Imposto"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Código Referência"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Auditoria"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Cobrar Serviço"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Cobrar Consumação"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Pontos"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Tributo"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Setor"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Validade1"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Validade2"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Receita"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Créditos"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Loja"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Quantidade Venda"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Descrição Produto"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Margem Lucro"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Texto Fiscal"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Texto Botão Touch"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Permitir Venda Fracionada"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Imprimir Boqueta"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Imprimir Ticket 1 a 1"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Complemento"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Desconto Automatico"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Botao Touch Cor 1"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Botao Touch Cor 2"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Botao Touch Cor 3"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "CFOP"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "CST"),
                                        CBool(C_dsNullCampo(ds.Tables(0).Rows(m), "CSOSN_Entrada")),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "IPI"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Redução ICMS"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Exige Observação"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Tributo Compra"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Tempo Adicional Entrega"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Estoque OnLine"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Inventario no Fechamento"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Integracao Digitot"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Medidor Fluxo Digitot"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Integracao Chopp Control"),
                                        False,
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Produto Happy Hour"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Abate Produto Happy Hour"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Codigo Happy Hour"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Menor de Idade"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Texto Botao Pocket"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Pontos Para Troca"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Bloquear Preço"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Atualizacao Preço"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Novo Preço"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "IAT"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "IPPT"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Data Atualização Não Exibir no Cardápio"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Atualização Não Exibir no Cardápio"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Periodicidade Inventario"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Ordem Touch"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Mais Vendidos"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Ordem Mais Vendidos"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Plano de Contas"), C_dsNullCampo(ds.Tables(0).Rows(m), "Plano de Contas2"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Imprimir Monitor"), C_dsNullCampo(ds.Tables(0).Rows(m), "Código Fornecedor"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Nao Vendavel"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Habilitado"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Data Inicio"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Data Fim"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Hora Inicio"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Hora Fim"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Domingo"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Segunda"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Terça"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Quarta"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Quinta"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Sexta"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Sabado"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Preço"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Promo Percentual"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Vender Apenas em Promo"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Exibe Adicional"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Exibe Adicional em Cascata"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Um Adicional"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Nao Vender Adicional"),
                                        CType(C_dsNullCampo(ds.Tables(0).Rows(m), "Quantidade Maxima Adicionais"), Integer),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "COD_NCM"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "contabilizar_ticket_medio"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "linha_wisr"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "PIS"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "COFINS"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "Quantidade Minima Adicionais"),
                                        C_dsNullCampo(ds.Tables(0).Rows(m), "TIPO_ITEM"),
                                        "", "", "", "", "", "", "", "", "",
                                        Nothing,
                                        "", "", "", "", "", "", "", "",
                                        False, False, "", False, False, "", "", "", False, "")
            Next

            ' Reached only when the loop finished without an exception, which includes the case of
            ' zero rows.
            retorno = True

        Catch ex As Exception
            ' The exception text is shown and retorno keeps False. Rows already inserted are not
            ' removed.
            MsgBox(ex.Message)
        End Try
' The early exits and the normal path all end here, so retorno is the only value returned.
saida:
        Return retorno

    End Function

    ''' <summary>
    ''' Runs the web-service copy for one store in a fixed order: adicionais, composições,
    ''' grupo/subgrupo, modo de preparo, then products. Only the products step decides the result.
    ''' The return values of the first four calls are discarded, so a failure in one of them does
    ''' not stop the sequence.
    ''' </summary>
    Private Function CopiaWS(ByVal Loja As String) As Boolean

        Dim retorno As Boolean = False

        Try

            ' Before each copy starts, the label is set to name that step and the store code, and
            ' FrmEvento is called.
            lblAguarde.Text = "Aguarde, Copiando Adicionais loja (" & Loja & ") - WS..."
            lblAguarde.Visible = True
            FrmEvento()


            CopiaAdicionaisWS(Loja)

            lblAguarde.Text = "Aguarde, Copiando Coposições loja (" & Loja & ") - WS..."
            FrmEvento()


            CopiaCoposicoesWS(Loja)

   
            lblAguarde.Text = "Aguarde, Copiando Grupo e Subgrupo loja (" & Loja & ") - WS..."
            FrmEvento()

            CopiaGrupoSubgrupoWS(Loja)

            lblAguarde.Text = "Aguarde, Copiando Receitas loja (" & Loja & ") - WS..."
            FrmEvento()


            CopiaModoPreparoWS(Loja)

            lblAguarde.Text = "Aguarde, Copiando Produtos loja (" & Loja & ") - WS..."
            FrmEvento()

            ' Products go last. CopiaProdutosWS deletes and reinserts the store's Estoque rows,
            ' and its Boolean becomes this function's result.
            retorno = CopiaProdutosWS(Loja)

          
        Catch ex As Exception
            ' An exception in any step skips the steps that remain and leaves the result False.
            MsgBox(ex.Message)
        Finally
            ' The label is hidden on every exit, including after an exception.
            lblAguarde.Visible = False
        End Try

        Return retorno

    End Function

    
    ''' <summary>
    ''' Disables the button while it runs and calls ValidaUltimaImportacao. Only when that succeeds
    ''' is GridControlLojas reloaded with the stores linked to the logged-in user.
    ''' </summary>
    Private Sub btnValidaUltimaImportacao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnValidaUltimaImportacao.ItemClick
        Try

            Dim strSql As String

            ' TOP caps the list at Licenca_Multilojas_QTDE stores, taken in store-code order, and
            ' ISNULL turns a missing Marcar into 0. The INNER JOIN on loja_usuario keeps only
            ' stores assigned to Config.ConfigUsuarioCodigo.
            strSql = "SELECT Top " & CStr(Licenca_Multilojas_QTDE) & " [Código Loja], [Nome Loja], ISNULL([Marcar], 0) AS Marcar, [Cidade], [Estado], [Telefone], [DDD], [Ultima Atualização], [Ultimo Envio] FROM [Lojas] INNER JOIN loja_usuario ON Lojas.[Código Loja] = loja_usuario.loja WHERE loja_usuario.usuario = " & crtNumero(Config.ConfigUsuarioCodigo) & " ORDER BY [Código Loja]"

            ' Disabling the button blocks a second click while the import runs; the Finally turns
            ' it back on.
            btnValidaUltimaImportacao.Enabled = False

            lblAguarde.Text = "Aguarde. Importando data das lojas..."
            lblAguarde.Visible = True

            FrmEvento()

            ' When validation fails, GoTo saida leaves the Try and the grid is not reloaded. The
            ' Finally still hides the label and re-enables the button.
            If Not ValidaUltimaImportacao() Then GoTo saida

            ' TemWEB is passed to GridLoadModulo together with the query.
            GridLoadModulo(ConexaoDados, GridControlLojas, strSql, TemWEB)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            btnValidaUltimaImportacao.Enabled = True
        End Try

saida:
    End Sub


    ''' <summary>
    ''' Returns True when the rows for arqLoja were copied, either by CopyTableLinkedServer or by
    ''' the loop below; any exception shows its message and returns False. arqName is placed as its
    ''' own segment of the OLE DB connection string, so it must carry the data-source part.
    ''' </summary>
    Private Function CopyEstoqueFornecedores(ByVal arqName As String, ByVal arqLoja As String) As Boolean

        Dim Resultado As Boolean = False
        Dim conLoja As SqlConnection = Nothing
        Dim d_LojasSqlDataReader As SqlDataReader = Nothing
        Dim conMDB As OleDb.OleDbConnection = Nothing

        Try

            lblAguarde.Text = "Copiando EstoqueFornecedores Loja " & arqLoja
            FrmEvento()

            'EstoqueFornecedores
            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                ' This linked-server copy is tried only when the INI value reads 1. If it returns
                ' False, control falls through to the row-by-row copy.
                If CopyTableLinkedServer(arqName, arqLoja, "EstoqueFornecedores") Then
                    Resultado = True
                    ' Jumping out here still runs the Finally, where the connection and reader
                    ' variables are still Nothing.
                    GoTo saida
                End If
            End If

            Dim Campos As String
            conLoja = New SqlConnection(ConexaoDadosLocal)
            Dim Comando As String = String.Empty
            Dim ComandoMDB As String

            ' The same field list is used in the SELECT and in each INSERT, so the values built
            ' for a row line up with the INSERT columns by position.
            Campos = con.GetCampos("EstoqueFornecedores", String.Empty)

            conLoja.Open()

            ' The table is addressed by four-part name on ServidorDados and BancoDados, while the
            ' connection itself uses ConexaoDadosLocal. Only rows whose CodigoLoja_FK matches the
            ' store are read.
            Dim cmdLoja As New SqlCommand("SELECT " & Campos & " FROM [" & ServidorDados & "].[" & BancoDados & "].dbo.[EstoqueFornecedores] WHERE [CodigoLoja_FK] = " & crtNumero(arqLoja), conLoja)

            d_LojasSqlDataReader = cmdLoja.ExecuteReader()

            conMDB = New OleDb.OleDbConnection("Provider=" & ProviderMDB & ";" & arqName & ";Persist Security Info=False")
            Dim d_LojasDataSet As New DataSet
            Dim RecordsnoFiltro As Integer
            Dim RecordsAffected As Integer
            Dim cmdMDBLoja As OleDb.OleDbCommand
            Dim d_LojasOleDbDataReader As OleDb.OleDbDataReader

            ' The same filter is queried a second time into a DataSet only to count rows for the
            ' progress bar. The copy itself reads from the data reader.
            d_LojasDataSet = ComCLS.RetornaDataSet(ConexaoDadosLocal, "SELECT * FROM [" & ServidorDados & "].[" & BancoDados & "].dbo.[EstoqueFornecedores] WHERE [CodigoLoja_FK] = " & crtNumero(arqLoja), False, True)

            RecordsnoFiltro = 0
            RecordsAffected = d_LojasDataSet.Tables(0).Rows.Count

            ' One INSERT is generated and run for each source row. Rows are only appended; nothing
            ' in the target table is deleted first.
            While d_LojasSqlDataReader.Read()
                For i As Integer = 0 To d_LojasSqlDataReader.FieldCount - 1

                    'até aqui estamos no SQLserver e iremos copiar campos para o MDB
                    Select Case Type.GetTypeCode(d_LojasSqlDataReader.Item(i).GetType()) 'comparando item do sql com vba
                        Case TypeCode.Boolean
                            ' Each field becomes a SQL literal through the crt helper that matches
                            ' its TypeCode, followed by a comma and a space. Dates pass through
                            ' CStr before crtOptionalData, and numbers pass through CStr before
                            ' crtNumero.
                            Comando &= crtBooleano(CBool(d_LojasSqlDataReader.Item(i))) & ", "
                        Case TypeCode.Char, TypeCode.String
                            Comando &= crtTexto(CStr(d_LojasSqlDataReader.Item(i))) & ", "
                        Case TypeCode.DateTime
                            Comando &= crtOptionalData(CStr(d_LojasSqlDataReader.Item(i))) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            Comando &= crtNumero(CStr(d_LojasSqlDataReader.Item(i))) & ", "
                        Case TypeCode.DBNull
                            Comando &= "NULL" & ", "
                        Case Else
                            ' GUID values do not match any TypeCode listed above, so they are
                            ' recognized by type name and written as text.
                            If d_LojasSqlDataReader.Item(i).GetType().Name = "Guid" Then
                                Comando &= crtTexto(d_LojasSqlDataReader.Item(i).ToString()) & ", "
                            Else
                                ' Types not listed show their TypeCode number and are inserted as
                                ' NULL.
                                MsgBox("Campo Else: " & CStr(CInt(Type.GetTypeCode(d_LojasSqlDataReader.Item(i).GetType()))))
                                Comando &= "NULL" & ", "
                            End If
                    End Select
                Next

                RecordsnoFiltro = RecordsnoFiltro + 1

                ' Mid drops the final comma and space. For two fields the list ends as "a, b, "
                ' and becomes "a, b".
                ComandoMDB = "INSERT INTO [EstoqueFornecedores] (" & Campos & ") VALUES (" & Mid(Comando, 1, Comando.Length - 2) & ")"

                cmdMDBLoja = New OleDb.OleDbCommand(ComandoMDB, conMDB)

                ' The OLE DB connection is opened for each row and closed again after that row's
                ' insert, so it does not stay open between rows.
                If cmdMDBLoja.Connection.State = ConnectionState.Closed Then cmdMDBLoja.Connection.Open()
                ' The INSERT is run through ExecuteReader with KeyInfo, and the reader is closed
                ' at once without reading any rows.
                d_LojasOleDbDataReader = cmdMDBLoja.ExecuteReader(CommandBehavior.KeyInfo)
                d_LojasOleDbDataReader.Close()
                d_LojasOleDbDataReader = Nothing
                Comando = Nullo

                cmdMDBLoja.Dispose()

                If conMDB.State = ConnectionState.Open Then conMDB.Close()

                Try
                    ' With 3 of 8 rows copied, 3 / 8 * 100 = 37.5, which CInt rounds to 38. If the
                    ' count were 0, the division would give infinity, CInt would throw, and the
                    ' empty Catch would leave the bar unchanged.
                    PbControl3.Position = CInt((RecordsnoFiltro / RecordsAffected) * 100)
                Catch ex As Exception

                End Try

                Try
                    ' Errors from FrmEvento are swallowed, so the copy continues.
                    FrmEvento()
                Catch ex As Exception

                End Try

            End While

            Try
                ' Disposal errors are ignored so they cannot turn a finished copy into a failure.
                d_LojasDataSet.Dispose()
            Catch ex As Exception

            End Try

            ' The reader and the SQL connection are closed on the normal path; the Finally repeats
            ' these checks for the exception path.
            If Not d_LojasSqlDataReader.IsClosed Then d_LojasSqlDataReader.Close()
            If conLoja.State = ConnectionState.Open Then conLoja.Close()

            ' Set only after every reader row has been inserted.
            Resultado = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This cleanup runs on every exit, including the linked-server GoTo and any exception.
            If d_LojasSqlDataReader IsNot Nothing AndAlso Not d_LojasSqlDataReader.IsClosed Then d_LojasSqlDataReader.Close()
            If conLoja IsNot Nothing Then conLoja.Dispose()
            If conMDB IsNot Nothing Then conMDB.Dispose()
        End Try

saida:
        Return Resultado

    End Function

End Class
