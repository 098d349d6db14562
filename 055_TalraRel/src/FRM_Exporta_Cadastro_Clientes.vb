''' <summary>
''' Lets the user mark stores in a grid and, for each marked store, builds a separate Access file of
''' client records, zips it and uploads it over FTP. At load the grid is filled either from the
''' Lojas table, under a multi-store license, or with one in-memory row for the local store. An
''' export runs in a fixed order per store: copy the template mdb, link it to SQL Server, insert the
''' clients, drop the link, zip, delete the mdb, upload and unmark the row. When the WEB flag is on,
''' the local Clientes table is first rebuilt from the web service. Closing is refused unless
''' AllowCloseFRM was set first.
''' </summary>
Public Class FRM_Exporta_Cadastro_Clientes
    '/////////////////////////////////////////////////////////////////////////////////////
    '/////////////////////////////////////////////////////////////////////////////////////
    ' Name.........: FRM_Exporta_Cadastro_Clientes.frm 
    '/////////////////////////////////////////////////////////////////////////////////////
    '/////////////////////////////////////////////////////////////////////////////////////
    ' Desc.........: Exporta cadastros de clientes nas lojas 
    '/////////////////////////////////////////////////////////////////////////////////////
    Private AllowCloseFRM As Boolean
    ''' <summary>
    ''' Shared helper used here for only two things: making sure the export folder exists and
    ''' uploading each finished zip by FTP.
    ''' </summary>
    Private UsarFuncoesInternet As New ClassesSelleRioNet.ClassesInternet
    ''' <summary>
    ''' ds, dt and ItemDataRow are filled only in the single-store branch of ModoCarregamentoGrade;
    ''' ItemDataset reads ds.Tables(0), so ds must already hold the table before it is called.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable

    Dim ItemDataRow As DataRow

    ''' <summary>
    ''' If PageLoad fails, the form closes itself straight away, so a failed grid load never leaves
    ''' an empty export screen open.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                ' Must be set before Close, because the Closing handler cancels every close while
                ' this flag is False.
                AllowCloseFRM = True
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the grid loaded and no exception occurred. Any failure goes through
    ''' MontaMsgErro/MontaInsertErro, after RotinaErro and the program names are set for the error
    ''' report.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Exportacao de Cadastros de Clientes"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaTxtTela()

            PbControl3.Position = 0

            ' A False from the grid load leaves PageLoad False, and the Load handler then closes
            ' the form.
            If ModoCarregamentoGrade() = False Then Exit Function


            '-----------------------------------------------------------
            If Licenca_Multilojas = False Then
                ' Without the multi-store license the grid holds a single row, so the mark-all and
                ' unmark-all menus are blocked.
                BloqueiaMenu(PbMenuMarcarTodos)
                BloqueiaMenu(PbMenuDesmarcaTodas)

                Me.Text = ":: Exporta Cadastros de Clientes para Loja ::"
            End If

            '-----------------------------------------------------------
            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub LimpaTxtTela()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Two sources feed the same grid. Under the multi-store license, store rows are read from the
    ''' database. Otherwise a one-row table is built from the local store configuration. Both must
    ''' expose the columns "Código Loja" and "Marcar", which the export loop reads by name.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try
            If Licenca_Multilojas = True Then
                Dim StrSqlGrade As String = ""
                ' The license quantity caps the rows. With Licenca_Multilojas_QTDE = 5, only the
                ' five lowest store codes are listed, and their Marcar value comes from the table.
                StrSqlGrade = "SELECT Top " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja], [Marcar], [Cidade], [Estado], Telefone, DDD From [Lojas] ORDER BY [Código Loja]"
                If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControlLojas, StrSqlGrade, UsarCLS.TemWEB) = True Then
                    ModoCarregamentoGrade = True
                Else
                    ModoCarregamentoGrade = False
                End If
            Else

                ' New DataSet and DataTable on every call, so a reload does not append a second
                ' store row to an old table.
                ds = New DataSet
                dt = New DataTable

                ds.Tables.Clear()
                dt.TableName = "Loja"

                ColunaDataset(dt, "Código Loja", 1)
                ColunaDataset(dt, "Nome Loja", 2)
                ColunaDataset(dt, "Cidade", 2)
                ColunaDataset(dt, "Estado", 2)
                ColunaDataset(dt, "Marcar", 4)
                ds.Tables.Add(dt)
                ' The single local store is added already marked (True), so Exportar works at once
                ' without the user ticking anything. CDec throws if ConfigLoja is not numeric, and
                ' the Catch below turns that into a False result.
                ItemDataset(CDec(UsarCLS.ConfigLoja), UsarCLS.ConfigNomeFantasia, True, UsarCLS.ConfigCidade, UsarCLS.ConfigEstado)
                Me.GridControlLojas.DataSource = ds.Tables(0)

                ModoCarregamentoGrade = True

            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends one row to ds.Tables(0) and returns True, or shows the exception text and returns
    ''' False, for example when a column name is missing or Codigo is rejected.
    ''' </summary>
    Private Function ItemDataset(ByVal Codigo As Decimal, _
                    ByVal Loja As String, _
                    ByVal Marcado As Boolean, _
                    ByVal Cidade As String, _
                    ByVal Estado As String) As Boolean
        ItemDataset = False
        Try
            ItemDataRow = ds.Tables(0).NewRow

            ItemDataRow.Item("Código Loja") = Codigo
            ItemDataRow.Item("Nome Loja") = Loja
            ItemDataRow.Item("Cidade") = Cidade
            ItemDataRow.Item("Estado") = Estado
            ItemDataRow.Item("Marcar") = Marcado

            ds.Tables(0).Rows.Add(ItemDataRow)

            ItemDataset = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Tipo selects the column type: 1 Decimal, 2 String, 3 DateTime, 4 Boolean. Any other value
    ''' leaves DataColumn's default type, String. A duplicate column name makes Columns.Add throw,
    ''' which is shown in a message box and returns False.
    ''' </summary>
    Private Function ColunaDataset(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        ColunaDataset = False
        Try
            Dim column1 As DataColumn = New DataColumn

            column1.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    column1.DataType = Type.GetType("System.Decimal")
                Case 2
                    column1.DataType = Type.GetType("System.String")
                Case 3
                    column1.DataType = Type.GetType("System.DateTime")
                Case 4
                    column1.DataType = Type.GetType("System.Boolean")
            End Select

            Datatable1.Columns.Add(column1)

            ColunaDataset = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try

            CloseFRM()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape is treated like the Fim menu and goes through CloseFRM, so the close flag is set and
    ''' the Closing handler lets the form go.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The one routine that turns on AllowCloseFRM before closing; both the Fim menu and the Escape
    ''' key go through it.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            AllowCloseFRM = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportar.Click
        Try
            ExportarCliente()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the whole loop finishes. A missing template, a failed link, copy, zip
    ''' or upload ends the export at that store. Stores already uploaded stay unmarked, and later
    ''' ones stay marked.
    ''' </summary>
    Private Function ExportarCliente() As Boolean
        ExportarCliente = False
        UsarCLS.RotinaErro = "ExportarCliente"
        Try
            Dim Arquivo As String
            Dim contador As Integer
            Dim ContadorMarcados As Integer
            ' Funcao para corrigir caminho caso nao exista a pasta
            Dim CaminhoArqCorrigido As String = "C:\Ms\SelleRioNet\Dados\Cadastros\Clientes\"
            ' Every store's mdb and zip, and the EnvioClientes.mdb template, live in this single
            ' folder.
            UsarFuncoesInternet.VerificaCaminho(CaminhoArqCorrigido)

            Me.Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            PbControl3.Position = 0
            PbControl3.Visible = True
            ' Lets the wait label and progress bar repaint before the long, blocking export
            ' starts.
            Application.DoEvents()

            ContadorMarcados = 0

            ' Commits a checkbox the user is still editing, so the Marcar values read below
            ' include the last click.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()

            ' First pass only counts marked rows. The count decides whether the web service
            ' refresh runs and which final message is shown.
            For contador = 0 To (GridView5.DataRowCount - 1)
                If GridView5.GetRowCellValue(contador, "Marcar") <> False Then
                    ContadorMarcados = ContadorMarcados + 1
                End If
            Next

            If ContadorMarcados > 0 Then
                ' The web service refresh runs once for the whole export, not once per store, and
                ' a failure there aborts before any file is built.
                If UsarCLS.TemWEB = True Then
                    If Not CopiaWS() Then Exit Function
                End If
            End If

            ' Second pass does the work. Here a row counts as marked when the displayed text of
            ' Marcar is "Checked", instead of comparing its value.
            For contador = 0 To (GridView5.DataRowCount - 1)
                If GridView5.GetRowCellDisplayText(contador, "Marcar") = "Checked" Then
                    ' Focuses the row being exported so the grid shows which store is in progress.
                    GridView5.FocusedRowHandle = contador
                    FrmEvento()

                    ' The file base name is the prefix LJ, the store code formatted by
                    ' Formata_Numero_Fixo with arguments 4 and 0, and the suffix Clientes. The
                    ' same base names the zip, the mdb and the linked server.
                    Arquivo = "LJ" & UsarCLS.Formata_Numero_Fixo(GridView5.GetRowCellDisplayText(contador, "Código Loja"), 4, 0) & "Clientes"

                    'apaga se existir
                    If System.IO.File.Exists(CaminhoArqCorrigido & Arquivo & ".zip") Then
                        System.IO.File.Delete(CaminhoArqCorrigido & Arquivo & ".zip")
                    End If

                    ' Old outputs are removed so each store starts from a fresh copy of the
                    ' template; File.Copy would throw if the target mdb already existed.
                    If System.IO.File.Exists(CaminhoArqCorrigido & Arquivo & ".mdb") Then
                        System.IO.File.Delete(CaminhoArqCorrigido & Arquivo & ".mdb")
                    End If

                    If System.IO.File.Exists(CaminhoArqCorrigido & "EnvioClientes.mdb") Then
                        ' Missing template aborts the whole export, including stores after this
                        ' one.
                        System.IO.File.Copy(CaminhoArqCorrigido & "EnvioClientes.mdb", CaminhoArqCorrigido & Arquivo & ".mdb")
                    Else
                        MontaMsgBox("Arquivo base nao encontrado !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    Try
                        ' Drops any link left with this name from an earlier run. Errors are
                        ' ignored because usually no such link exists.
                        UsarCLS.linkedDelete(Arquivo & ".mdb", UsarCLS.ConexaoMDB, False)
                    Catch ex As Exception
                    End Try

                    ' The link is named exactly Arquivo & ".mdb", because CopiaClienteMDB
                    ' addresses the file through the four-part name [Arquivo]...[Clientes].
                    If UsarCLS.linkedMdbInsert(UsarCLS.ConexaoMDB, Arquivo & ".mdb", CaminhoArqCorrigido & Arquivo & ".MDB") = False Then
                        MontaMsgBox("Erro ao fazer o link do arquivo.mdb com o SQL!", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    ' Return False and Exit Function give the same result here, since the function
                    ' value was set to False at the start.
                    If UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoMDB) = False Then
                        Return False
                    End If

                    If CopiaClienteMDB(Arquivo & ".mdb", GridView5.GetRowCellDisplayText(contador, "Código Loja")) = False Then
                        Return False
                    End If

                    Try
                        ' The link is dropped once the clients are copied, before the mdb is
                        ' zipped and deleted.
                        UsarCLS.linkedDelete(Arquivo & ".mdb", UsarCLS.ConexaoMDB, False)
                    Catch ex As Exception
                    End Try

                    ' The mdb is packed into Arquivo.zip in the same folder, protected with
                    ' ConfigSenhaZip.
                    If ZipaArquivo(AxActiveZip1, CaminhoArqCorrigido, Arquivo & ".zip", CaminhoArqCorrigido, Arquivo & ".mdb", ConfigSenhaZip) = False Then
                        MontaMsgBox("Erro ao compactar o arquivo.mdb !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    ' Only the zip is kept locally after compression.
                    If System.IO.File.Exists(CaminhoArqCorrigido & Arquivo & ".mdb") Then
                        System.IO.File.Delete(CaminhoArqCorrigido & Arquivo & ".mdb")
                    End If

                    ' Target directory is Licenca_DiretorioSite, then the store code passed
                    ' through CDblMister, then Clientes. On success the row is unmarked, so
                    ' pressing Exportar again after a failure retries only the stores not yet
                    ' sent.
                    If UsarFuncoesInternet.UploadArquivoFTP(Config_Site, Config_Site_Usuario, Config_Site_Senha, Licenca_DiretorioSite & "/" & UsarCLS.CDblMister(GridView5.GetRowCellDisplayText(contador, "Código Loja")) & "/Clientes", CaminhoArqCorrigido & Arquivo & ".zip", False) Then
                        GridView5.SetRowCellValue(contador, "Marcar", False)
                    Else
                        MontaMsgBox("Erro ao copiar para o site !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            Next

            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

            ' The message is chosen from the count taken before the loop, not from the number of
            ' uploads that succeeded.
            If ContadorMarcados = 0 Then
                MontaMsgBox("Selecione uma loja !", 2, UsarCLS.paf_nome)
            ElseIf ContadorMarcados = 1 Then
                MontaMsgBox("Arquivo exportado com sucesso !", 1, UsarCLS.paf_nome)
            Else
                MontaMsgBox("Arquivos exportados com sucesso !", 1, UsarCLS.paf_nome)
            End If
            ExportarCliente = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including the early Exit Function paths, so the wait label,
            ' progress bar and cursor are always reset.
            PbAguarde.Visible = False
            PbControl3.Position = 0
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Marks every data row; the same menu is blocked in single-store mode.
    ''' </summary>
    Private Sub PbMenuMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMarcarTodos.Click
        Try
            Dim contador As Integer
            For contador = 0 To (GridView5.DataRowCount - 1)

                GridView5.SetRowCellValue(contador, "Marcar", True)

            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears every data row's mark; blocked in single-store mode like the mark-all menu.
    ''' </summary>
    Private Sub PbMenuDesmarcaTodas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuDesmarcaTodas.Click
        Try
            Dim contador As Integer
            For contador = 0 To (GridView5.DataRowCount - 1)

                GridView5.SetRowCellValue(contador, "Marcar", False)

            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only CloseFRM and a failed PageLoad set AllowCloseFRM, so the window's own close button and
    ''' Alt+F4 are cancelled here.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Clientes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If AllowCloseFRM = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the chosen clients from the main database into the linked mdb, one INSERT…SELECT per
    ''' client, so the row data moves between servers without passing through this program. On
    ''' success, it then sets Novo to 0 for every copied client code.
    ''' </summary>
    Private Function CopiaClienteMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean
        CopiaClienteMDB = False
        Dim cn As SqlClient.SqlConnection = Nothing
        Dim cn2 As SqlClient.SqlConnection = Nothing
        Try
            Dim contador As Integer
            Dim Total As Integer
            Dim linha As String
            Dim strInsert As String

            PbControl3.Position = 0
            PbAguarde.Text = "Copiando Clientes Loja " & CDbl(Loja)
            Dim ReturnFlagValidacaoCliente As String = ""

            Application.DoEvents()

            ' The column list is taken from the mdb's Clientes table and used both as insert
            ' target and select list, so only columns present in the template are copied.
            linha = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoMDB, "Clientes")

            cn = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            Dim strsql As String
            cn.Open()
            ' Three selection modes: with Config_Geral_CIB, only the clients of this store;
            ' otherwise, with the checkbox, only rows with Novo = 1; otherwise every client. @Loja
            ' is always added, and the queries that do not use it ignore it.
            If UsarCLS.Config_Geral_CIB = True Then
                strsql = "SELECT * FROM [Clientes] Where Loja=@Loja ORDER BY [Código Cliente], [Loja]"
            ElseIf cbClientesAtualizados.Checked Then
                strsql = "SELECT * FROM [Clientes] WHERE [Novo]=1 ORDER BY [Código Cliente], [Loja]"
            Else
                strsql = "SELECT * FROM [Clientes] ORDER BY [Código Cliente], [Loja]"
            End If

            Dim sqlCommand1 As New SqlClient.SqlCommand(strsql, cn)
            sqlCommand1.Parameters.AddWithValue("@Loja", Loja)
            Dim dtrAutomatic As SqlClient.SqlDataReader
            dtrAutomatic = sqlCommand1.ExecuteReader()

            ' Second connection, opened on the MDB connection string, runs the inserts while cn
            ' still holds the open reader.
            cn2 = New SqlClient.SqlConnection(UsarCLS.ConexaoMDB)
            cn2.Open()

            Dim ds As DataSet
            ds = New DataSet
            ' Total counts every client, unfiltered, so under a filter the bar stays below 100.
            ' With 50 rows read and Total = 200, the bar shows 25.
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Clientes] ORDER BY [Código Cliente], [Loja]", False)
            Total = ds.Tables(0).Rows.Count

            contador = 0
            While dtrAutomatic.Read
                contador = contador + 1

                strInsert = "INSERT INTO [" & Arquivo & "]...[Clientes] (" & linha & ") " & _
                "SELECT " & linha & " FROM [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Clientes] " & _
                "WHERE [Código Cliente] = @CodigoCliente AND [Loja] = @Loja"

                ' Builds a comma list of copied codes. With codes 10, 11 and 12 it becomes
                ' "10,11,12", which feeds the IN clause below.
                If contador > 1 Then ReturnFlagValidacaoCliente += ","
                ReturnFlagValidacaoCliente &= dtrAutomatic("Código Cliente")

                Dim SqlCmd As New SqlClient.SqlCommand(strInsert, cn2)
                SqlCmd.Parameters.AddWithValue("@CodigoCliente", dtrAutomatic("Código Cliente"))
                SqlCmd.Parameters.AddWithValue("@Loja", dtrAutomatic("Loja"))
                SqlCmd.ExecuteNonQuery()

                Try
                    ' If Total is 0 the division yields Infinity, CInt throws, and this inner
                    ' Catch keeps the copy going.
                    PbControl3.Position = CInt((contador / Total) * 100)
                Catch ex As Exception
                End Try
                Try
                    Application.DoEvents()
                Catch ex As Exception
                End Try
            End While

            ' A third connection runs the update, because cn still has the unread reader open.
            Dim cn3 As New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            cn3.Open()
            If ReturnFlagValidacaoCliente <> "" Then
                ' The WHERE has no Loja condition, so Novo is reset for the copied codes in every
                ' store that uses them.
                Dim sqlAtualizaFlagCliente As String = "UPDATE [Clientes] SET [Novo] = 0 WHERE [Código Cliente] IN (" & ReturnFlagValidacaoCliente & ")"
                Dim sqlCommandAtualizaFlagCliente As New SqlClient.SqlCommand(sqlAtualizaFlagCliente, cn3)
                Dim dtrAutomatic2 As SqlClient.SqlDataReader
                ' ExecuteReader is used only to run the UPDATE; its reader is not read.
                dtrAutomatic2 = sqlCommandAtualizaFlagCliente.ExecuteReader()
            End If

            Try
                ' Closes all three connections. The Finally below closes cn and cn2 again, which
                ' also covers the exception path.
                cn.Close()
                cn2.Close()
                cn3.Close()
            Catch ex As Exception
            End Try

            CopiaClienteMDB = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            If cn IsNot Nothing Then cn.Close()
            If cn2 IsNot Nothing Then cn2.Close()
            PbControl3.Position = 0
            Application.DoEvents()
        End Try
    End Function


    'CopiaWS
    Private Function CopiaWS() As Boolean
        ' Returns True only when CopiaClientesWS succeeds. A failure or exception leaves the
        ' default False, and ExportarCliente then stops before any file is built.
        Try
            PbAguarde.Text = "Aguarde, Copiando Clientes - WS..."
            FrmEvento()

            If Not CopiaClientesWS() Then Exit Function
            CopiaWS = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the local Clientes table. All rows are deleted, rows are read with RetornaDataSet
    ''' using an empty connection string and True as last flag, and each row is reinserted with
    ''' ClienteInsert. The delete runs before the read, so a failure afterwards leaves Clientes with
    ''' only the rows inserted so far.
    ''' </summary>
    Private Function CopiaClientesWS() As Boolean
        CopiaClientesWS = False
        Try
            Dim msgerro As String
            msgerro = "Erro ao importar informações do WebService"

            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Delete Clientes", False) = False Then
                MsgBox(msgerro, MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            Dim ds As DataSet
            ds = UsarCLS.RetornaDataSet("", "SELECT * FROM [Clientes] ORDER BY [Loja], [Código Cliente]", True)

            ' Argument order must match ClienteInsert's parameters. C_dsNullCampo turns nulls into
            ' "", CBoolMister converts the flag columns, and IBGE Municipio, Numero and
            ' Complemento go through CDblMister and then CInt.
            For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
                UsarCLS.ClienteInsert(UsarCLS.ConexaoDados, False, _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Nome Cliente", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Operador", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Endereço", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Bairro", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Cidade", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Estado", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "CEP", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "DDD", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Telefone", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Fax", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "e-mail", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "RG", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "CPF", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Cartão de Crédito", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Nº Cartão", False, ""), _
                CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Cheque Sem Fundo", False, "")), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Data Nascimento", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Tipo", False, ""), _
                CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Mala Direta", False, "")), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Observação", False, ""), _
                CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Fidelidade", False, "")), _
                CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Homem", False, "")), _
                CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Não aceitar Pendura", False, "")), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Taxa Entrega", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "www", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Desconto", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Limite", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Loja", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "CGC", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Inscrição Estadual", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "GUID", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Código Externo", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Observação Bloqueio", False, ""), _
                CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Cliente Especial", False, "")), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Texto Sugestão", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Código Segurança Cartão", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Validade Cartão", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Tipo Midia", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Tipo Moradia", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Contador CEP", False, ""), _
                CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Atualizado", False, "")), _
                CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Novo", False, "")), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "CNPJ Empresa", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Nome Empresa", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Código Setor Empresa", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Nome Setor Empresa", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Código Tipo Funcionário", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Nome Tipo Funcionário", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Código Cliente", False, ""), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "Numero Cracha", False, ""), _
                CInt(CDblMister(C_dsNullCampo(ds.Tables(0).Rows(n), "IBGE Municipio", False, ""))), _
                C_dsNullCampo(ds.Tables(0).Rows(n), "IBGE UF", False, ""), _
                CInt(CDblMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Numero", False, ""))), _
                CInt(CDblMister(C_dsNullCampo(ds.Tables(0).Rows(n), "Complemento", False, ""))))
            Next
            ' Reached only after every row was inserted; any exception shows its message and
            ' leaves the result False.
            CopiaClientesWS = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
End Class
