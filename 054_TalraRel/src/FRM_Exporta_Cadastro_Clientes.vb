' Lets the user pick stores in a grid and, for each marked store, builds a zipped Access database
' of that store's client rows and TimesFutebol rows from SQL Server, then uploads it by FTP to a
' folder for that store. On load the grid is filled in one of two ways. With a multi-store license
' it is filled from the Lojas table joined to the current user; otherwise it gets a single
' in-memory row for the own store. Export counts the marked rows, runs the client copy in CopiaWS
' when Config.TemWEB is set, then for each marked store copies a template .mdb, fills it through
' CopiaClienteMDB and CopiaTimesFutebolMDB, zips it and uploads it, unmarking the row on success.
' The parts share the grid's Marcar column, the form-level ds/dt pair, the progress bar, the wait
' label and AllowCloseFRM, which the Closing handler checks on every close attempt.
Imports System.ComponentModel
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Exporta_Cadastro_Clientes


    ''' <summary>
    ''' Close gate read by the Closing handler. Only CloseFRM and the failed-load path in the Load
    ''' handler set it to True, so any other close request is cancelled.
    ''' </summary>
    Dim AllowCloseFRM As Boolean
    ''' <summary>
    ''' Helper object used here for VerificaCaminho on the shared export folder and for the FTP
    ''' upload of each zip.
    ''' </summary>
    Dim UsarFuncoesInternet As New ClassesInternet

    ''' <summary>
    ''' Filled only in single-store mode, where ModoCarregamentoGrade builds a one-table DataSet by
    ''' hand; in multi-store mode the grid is bound by CarregaGridTotalLocal and these stay unused.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable

    ''' <summary>
    ''' If PageLoad reports failure, AllowCloseFRM is raised first so that the Closing handler lets
    ''' Me.Close through; without it the form would stay open in a half-loaded state.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                AllowCloseFRM = True
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step reaches the end without an exception and the grid loaded;
    ''' any exception is shown and logged and leaves the result False, which makes the Load handler
    ''' close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Exportacao de Cadastros de Clientes"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            'Limpa Qd Tela Para os Valores que nao sao muito normais de o Cara usar
            LimpaTxtTela()

            pBar.Value = 0

            ' A grid that fails to load ends PageLoad with False, so the form is closed instead of
            ' shown with an empty store list.
            If Not ModoCarregamentoGrade() Then Exit Function
            ' In single-store mode the grid holds just the own store, already marked, so the
            ' mark-all and unmark-all menu items are blocked and the caption changes.
            If Not Licenca_Multilojas Then
                FuncoesDados.BloqueiaMenu(btnMenuMarcarTodos)
                FuncoesDados.BloqueiaMenu(btnMenuDesmarcaTodas)

                Me.Text = ":: Exporta Cadastros de Clientes para Loja ::"

            End If

            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills GridControlLojas and returns whether that worked. With a multi-store license the rows
    ''' come from SQL; otherwise a DataTable named Loja is built here with the same column names the
    ''' export reads (Código Loja, Marcar) and one row for the own store.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Dim Sql As String
        Try

            If Licenca_Multilojas Then

                ' TOP limits the list to the number of stores the license allows, and the INNER
                ' JOIN with loja_usuario keeps only stores linked to the logged-in user's code.
                ' The user code is concatenated into the text rather than passed as a parameter.
                Sql = " SELECT DISTINCT Top " & Licenca_Multilojas_QTDE & " Lojas.[Código Loja], Lojas.[Nome Loja], Lojas.Marcar, Lojas.Cidade, Lojas.Estado, Lojas.Telefone, Lojas.DDD, Lojas.[Ultima Atualização], Lojas.[Ultimo Envio],  loja_usuario.usuario fROM Lojas INNER JOIN loja_usuario ON Lojas.[Código Loja] = loja_usuario.loja WHERE loja_usuario.usuario = " + Config.ConfigUsuarioCodigo + " ORDER BY Lojas.[Código Loja]"

                ' The multi-store branch ends here either way, so the manual DataSet code below
                ' runs only for a single-store license.
                If CarregaGridTotalLocal(Config.ConexaoDados, GridControlLojas, Sql, Config.TemWEB) Then
                    ModoCarregamentoGrade = True
                Else
                    ModoCarregamentoGrade = False
                End If
                Exit Function
            End If

            ' A new DataSet and DataTable on every call replace whatever an earlier call had
            ' bound.
            ds = New DataSet
            dt = New DataTable

            'Excluindo Todas as Tabelas e Colunas
            ds.Tables.Clear()

            'incluindo a tabela ao dataset
            dt.TableName = "Loja"

            'incluindo Colunas na dataTable
            ColunaDataset(dt, "Código Loja", 1)
            ColunaDataset(dt, "Nome Loja", 2)
            ColunaDataset(dt, "Cidade", 2)
            ColunaDataset(dt, "Estado", 2)
            ' Type code 4 makes Marcar a Boolean column, which is what the export loops and the
            ' mark/unmark menus read and write by that column name.
            ColunaDataset(dt, "Marcar", 4)

            'incluindo a datatable ao dataset
            ds.Tables.Add(dt)

            'incluindo Itens ao dataset
            ItemDataset(ClasseFuncoesGerais.ConfigLoja, Config.ConfigNomeFantasia, True, Config.ConfigCidade, Config.ConfigEstado)

            ' Binding happens after the row is added, so the grid shows the own store already
            ' marked and ready for export.
            GridControlLojas.DataSource = ds.Tables(0)

            ModoCarregamentoGrade = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Form-level holder for the row being built; ItemDataset overwrites it on each call, so it
    ''' only means something during that call.
    ''' </summary>
    Dim ItemDataRow As DataRow
    ''' <summary>
    ''' Appends one store row to ds.Tables(0), so it must run after the table has been added to ds.
    ''' Column names must match those created by ColunaDataset; a wrong name raises, the message is
    ''' shown in a MsgBox and False is returned.
    ''' </summary>
    Private Function ItemDataset(ByVal Codigo As Decimal, ByVal Loja As String, ByVal Marcado As Boolean, ByVal Cidade As String, ByVal Estado As String) As Boolean
        ItemDataset = False
        Try

            ItemDataRow = ds.Tables(0).NewRow

            'incluindo Daddos nas Colunas
            ItemDataRow("Código Loja") = Codigo
            ItemDataRow("Nome Loja") = Loja
            ItemDataRow("Cidade") = Cidade
            ItemDataRow("Estado") = Estado
            ItemDataRow("Marcar") = Marcado

            'incluindo a DataRow a os dados ao DtatTable
            ds.Tables(0).Rows.Add(ItemDataRow)

            ItemDataset = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds one typed column to the given table and returns True, or shows the exception text and
    ''' returns False, for example when a column of that name already exists.
    ''' </summary>
    Private Function ColunaDataset(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        ColunaDataset = False
        Try

            'Adincionando Colunas ao DataTable
            Dim column As New DataColumn
            column.ColumnName = Coluna
            ' Type codes used by callers: 1 Decimal, 2 String, 3 DateTime, 4 Boolean. Any other
            ' code skips the assignment and leaves the DataColumn with its default String type.
            Select Case Tipo
                Case 1
                    column.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    column.DataType = System.Type.GetType("System.String")
                Case 3
                    column.DataType = System.Type.GetType("System.DateTime")
                Case 4
                    column.DataType = System.Type.GetType("System.Boolean")
            End Select

            Datatable1.Columns.Add(column)

            ColunaDataset = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes through CloseFRM so the close gate is raised first; other keys are ignored.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.CloseFRM()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Single path for user-initiated closing: raising AllowCloseFRM before Me.Close is what lets
    ''' the Closing handler accept the request.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            AllowCloseFRM = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportar.ItemClick
        Try
            ExportarCliente()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the whole export and returns True only when the end is reached. Any failure for one
    ''' store exits at once. Stores handled before it are already uploaded and unmarked, while that
    ''' store and the later ones stay marked, so running the export again picks up from the failing
    ''' store.
    ''' </summary>
    Private Function ExportarCliente() As Boolean
        ' ParametroFTP runs before the Try, so an exception here skips the Finally below and ends
        ' in btnMenuExportar_ItemClick's empty catch.
        Dim cls = New ClassesMisterChefNet.FTP()
        cls.ParametroFTP()
        ExportarCliente = False
        Try
            Dim Arquivo As String
            Dim Qtde As Integer
            Dim Caminho As String = Config.PathMisterChefCadastrosCompartilhados
            UsarFuncoesInternet.VerificaCaminho(Caminho)

            Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            pBar.Value = 0
            pBar.Visible = True

            ' Lets the window repaint so the wait cursor, label and progress bar appear before the
            ' long work starts.
            Application.DoEvents()
            Qtde = 0
            ' Commits a checkbox edit still open in the grid editor, so that both loops below see
            ' the user's last click in the Marcar cell.
            Me.GridView5.PostEditor()
            Me.GridView5.UpdateCurrentRow()
            ' First pass counts marked rows by the cell value, skipping DBNull. Qtde only decides
            ' whether CopiaWS runs and which final message is shown.
            For linha = 0 To GridView5.DataRowCount - 1
                If Not IsDBNull(GridView5.GetRowCellValue(linha, "Marcar")) Then
                    If Convert.ToBoolean(GridView5.GetRowCellValue(linha, "Marcar")) = True Then
                        Qtde = Qtde + 1
                    End If
                End If
            Next

            ' The copy in CopiaWS runs once per export, not per store, and only when at least one
            ' store is marked and Config.TemWEB is set; if it fails the export stops before any
            ' file is built.
            If Qtde > 0 Then
                If Config.TemWEB Then
                    If Not CopiaWS() Then Exit Function
                End If

            End If


            ' Second pass picks rows by the cell's display text equal to "Checked", not by the
            ' Boolean value used in the first pass.
            For linha = 0 To GridView5.DataRowCount - 1
                If Me.GridView5.GetRowCellDisplayText(linha, "Marcar") = "Checked" Then
                    ' Moves grid focus to the store being processed, and FrmEvento runs before the
                    ' file work starts for that store.
                    GridView5.FocusedRowHandle = linha
                    FuncoesDados.FrmEvento()

                    ' File base name is LJ, then the store code as returned by Formata_Numero_Fixo
                    ' with arguments 8 and 0, then Clientes; the .mdb and .zip in the shared
                    ' folder both use this base.
                    Arquivo = "LJ" + Util.Conversoes.Converters.Formata_Numero_Fixo(Me.GridView5.GetRowCellDisplayText(linha, "Código Loja"), 8, 0) + "Clientes"

                    ' Leftover files from an earlier run are removed so the template copy and the
                    ' zip start from a fresh file; IO.File.Copy without overwrite would throw if
                    ' the .mdb still existed.
                    If IO.File.Exists(Caminho & Arquivo & ".zip") Then
                        IO.File.Delete(Caminho & Arquivo & ".zip")
                    End If
                    If IO.File.Exists(Caminho & Arquivo & ".mdb") Then
                        IO.File.Delete(Caminho & Arquivo & ".mdb")
                    End If

                    ' The per-store database always starts as a copy of this fixed template path.
                    ' A missing template ends the export with a message before any store data is
                    ' written.
                    If IO.File.Exists("c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioClientes.mdb") Then
                        IO.File.Copy("c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioClientes.mdb", Caminho & Arquivo & ".mdb")
                    Else
                        MontaMsgBox("Arquivo base nao encontrado !", 3, Config.paf_nome)
                        Exit Function
                    End If

                    Try
                        ' When the INI value under Rede MDB / Novo reads 0 (default 1), any
                        ' earlier link for this file name is removed first. Errors from that
                        ' removal are ignored, since there may be nothing to remove.
                        If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                            ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedDelete(Arquivo + ".mdb", Config.ConexaoMDB, False)
                        End If

                    Catch ex As Exception

                    End Try
                    ' Under the same INI condition the new .mdb is linked to SQL Server under the
                    ' file's name, and a failed link stops the export with a message.
                    If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                        If (ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedMdbInsert(Config.ConexaoMDB, Arquivo + ".mdb", Caminho & Arquivo + ".MDB") = False) Then
                            MontaMsgBox("Erro ao fazer o link do arquivo.mdb com o SQL!", 3, Config.paf_nome)
                            Exit Function
                        End If
                    End If

                    ' Still under that condition, a link that linkedValida rejects ends the export
                    ' silently with False.
                    If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                        If (ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida(Config.ServidorDados, Config.ConexaoMDB) = False) Then
                            ExportarCliente = False
                            Exit Function
                        End If
                    End If

                    ' Copy client rows of this store into the .mdb; a False result ends the
                    ' export. The store code comes from the grid's display text.
                    If Not CopiaClienteMDB(Arquivo + ".mdb", Me.GridView5.GetRowCellDisplayText(linha, "Código Loja")) Then
                        ExportarCliente = False
                        Exit Function
                    End If
                    ' Same copy for the TimesFutebol rows of this store, into the same .mdb file.
                    If Not CopiaTimesFutebolMDB(Arquivo + ".mdb", Me.GridView5.GetRowCellDisplayText(linha, "Código Loja")) Then
                        ExportarCliente = False
                        Exit Function
                    End If

                    ' The link is dropped again before zipping, with errors ignored, under the
                    ' same INI condition as the link step.
                    Try
                        If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                            ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedDelete(Arquivo + ".mdb", Config.ConexaoMDB, False)
                        End If
                    Catch ex As Exception

                    End Try

                    ' Packs the filled .mdb into Arquivo.zip in the same folder, protected with
                    ' ConfigSenhaZip through the AxActiveZip1 control.
                    If ZipHelper.MetodoAntigoZipaArquivo(Caminho, Arquivo & ".zip", Caminho, Arquivo & ".mdb", ConfigSenhaZip, AxActiveZip1) = False Then
                        FuncoesDados.MontaMsgBox("Erro ao compactar o arquivo.mdb !", 3, Config.paf_nome)
                        Exit Function
                    End If

                    ' Only the zip is kept locally once it is built; the .mdb is deleted.
                    If IO.File.Exists(Caminho & Arquivo & ".mdb") Then
                        IO.File.Delete(Caminho & Arquivo & ".mdb")
                    End If

                    ' Remote folder is Licenca_DiretorioSite, then the store code converted to a
                    ' number by CDblMister, then Clientes. The zip is uploaded there with the
                    ' domain, user, password and port read by ParametroFTP.
                    If UsarFuncoesInternet.UploadArquivoFTP(cls.Dominio, cls.Usuario, cls.Senha, Licenca_DiretorioSite & "/" & Util.Conversoes.Converters.CDblMister(Me.GridView5.GetRowCellDisplayText(linha, "Código Loja")) & "/Clientes", Caminho & Arquivo & ".zip", False, cls.Porta) Then
                        ' Unmarking only after a successful upload is what lets a rerun skip
                        ' stores already sent.
                        Me.GridView5.SetRowCellValue(linha, "Marcar", False)
                    Else
                        FuncoesDados.MontaMsgBox("Erro ao copiar para o site !", 3, Config.paf_nome)
                        Exit Function
                    End If
                End If
            Next

            lblAguarde.Visible = False
            Cursor = Cursors.Default

            ' The message follows the count from the first pass: 0 asks for a store, 1 uses the
            ' singular text and 2 or more the plural. The function still returns True when nothing
            ' was marked.
            If Qtde = 0 Then
                FuncoesDados.MontaMsgBox("Selecione uma loja !", 2, Config.paf_nome)
            ElseIf Qtde = 1 Then
                FuncoesDados.MontaMsgBox("Arquivo exportado com sucesso !", 1, Config.paf_nome)
            Else
                FuncoesDados.MontaMsgBox("Arquivos exportados com sucesso !", 1, Config.paf_nome)
            End If
                ExportarCliente = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs after early Exit Function paths too, so the wait label, bar and cursor are
            ' reset whichever step ended the export.
            lblAguarde.Visible = False
            pBar.Value = 0
            Cursor = Cursors.Default
        End Try
    End Function


    ''' <summary>
    ''' Sets Marcar on every data row; the menu item is blocked in single-store mode by PageLoad.
    ''' </summary>
    Private Sub btnMenuMarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodos.ItemClick
        Try
            For linha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(linha, "Marcar", True)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuDesmarcaTodas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcaTodas.ItemClick
        Try
            For linha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(linha, "Marcar", False)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels every close unless AllowCloseFRM was set first. The window's own close box therefore
    ''' does nothing, and only CloseFRM or a failed load can close the form.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Clientes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If AllowCloseFRM Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the store's Clientes rows from SQL Server into the Access file one INSERT at a time.
    ''' It then clears the Novo and Atualizado flags in SQL Server for every client copied and
    ''' returns True; any exception is logged with the last SQL text and returns False.
    ''' </summary>
    Private Function CopiaClienteMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean

        Dim CmdSql As String = String.Empty
        Dim DTT As DateTime
        Dim ConexaoSQL As SqlClient.SqlConnection = Nothing
        Dim ConexaoAccess As System.Data.OleDb.OleDbConnection = Nothing

        Try
            pBar.Value = 0
            lblAguarde.Text = "Copiando Clientes Loja " & CDbl(Loja)
            Application.DoEvents()

            Dim ClientesString As String = ""

            Dim CamposSql As String
            ' The field list comes from the Access file's Clientes table and is reused both in the
            ' SELECT and in the INSERT, so the reader's field order matches the INSERT column
            ' order.
            CamposSql = ComCLS.PreparaCamposInsert(Config.ConexaoMDB, "Clientes", False, False)

            ConexaoSQL = New SqlClient.SqlConnection(Config.ConexaoDados)
            ConexaoSQL.Open()

            Dim CmdSql_2 As String
            ' When cbClientesAtualizados is checked, only clients with Novo or Atualizado set are
            ' read; otherwise every client of the store is read.
            If cbClientesAtualizados.Checked Then
                CmdSql_2 = "SELECT " + CamposSql + " FROM [Clientes] WHERE Loja = @Loja AND ([Novo] = 1 OR [Atualizado] = 1) ORDER BY [Loja], [Código Cliente]"
            Else
                CmdSql_2 = "SELECT " + CamposSql + " FROM [Clientes] WHERE Loja = @Loja ORDER BY [Loja], [Código Cliente]"
            End If
            Dim CmdConSql As New SqlClient.SqlCommand(CmdSql_2, ConexaoSQL)
            CmdConSql.Parameters.AddWithValue("@Loja", Loja)
            Dim readerSql As SqlClient.SqlDataReader
            readerSql = CmdConSql.ExecuteReader

            '--------------------------------------------------------
            Dim Caminho As String = Config.PathMisterChefCadastrosCompartilhados
            UsarFuncoesInternet.VerificaCaminho(Caminho)
            ' Jet 4.0 OLE DB connection to the .mdb just copied from the template into the shared
            ' folder.
            ConexaoAccess = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Caminho & Arquivo & ";Persist Security Info=False")

            ' Count of all clients of the store, used only for the progress bar. With the
            ' changed-only filter fewer rows are read, so the bar then stops below 100.
            Dim TotalRegistro As Integer = TotalRegistros(Loja)
            '--------------------------------------------------------

            Dim Contador As Integer = 0
            Dim Valores As String
            Dim c As Integer = 0

            ' Each SQL row becomes one INSERT statement built as literal text, since the values
            ' are formatted into SQL rather than passed as parameters.
            While readerSql.Read
                For c = 0 To readerSql.FieldCount - 1
                    ' The branch follows the runtime type of each value, so a NULL column reaches
                    ' the DBNull case whatever its declared type.
                    Select Case Type.GetTypeCode(readerSql(c).GetType)
                        Case TypeCode.Boolean
                            Valores = Valores & crtBooleano(readerSql(c)) & ", "
                        Case TypeCode.Char, TypeCode.String
                            Valores = Valores & crtTexto(readerSql(c)) & ", "
                        Case TypeCode.DateTime
                            Valores = Valores & Util.Conversoes.Converters.crtOptionalData(readerSql(c)) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Double, TypeCode.Decimal
                            Valores = Valores & crtNumero(readerSql(c)) & ", "
                        Case TypeCode.DBNull
                            Valores = Valores & "NULL" & ", "
                        ' uniqueidentifier values arrive as Guid, whose TypeCode is Object. They
                        ' are parsed from text and formatted through Util.Texto.banco as a
                        ' literal.
                        Case TypeCode.Object
                            Valores = Valores & Util.Texto.banco(Guid.Parse(readerSql(c).ToString).ToString, 0, False) & ", "
                        ' Types not listed, such as Single, raise a message box for each value and
                        ' are written as NULL.
                        Case Else
                            MsgBox("Campo Else: " & Type.GetTypeCode(readerSql(c).GetType))
                            Valores = Valores & "NULL" & ", "
                    End Select
                Next

                Contador = Contador + 1
                ' Every value was appended with a trailing ", ", and Mid removes the last two
                ' characters. For example 'Ana', 5, NULL, becomes 'Ana', 5, NULL.
                CmdSql = "INSERT INTO [Clientes] (" & CamposSql & ") VALUES (" & Mid(Valores, 1, Valores.Length - 2) & ")"

                ' Builds a comma-separated list of the copied client codes, for example
                ' 101,102,105, which feeds the UPDATE after the loop.
                If Contador > 1 Then ClientesString = ClientesString & ","
                ClientesString = ClientesString & readerSql("Código Cliente")

                'insert Mdb
                Dim CmdMdb As New System.Data.OleDb.OleDbCommand(CmdSql, ConexaoAccess)
                ' The Access connection is opened here when closed and closed again after each
                ' INSERT, so every row opens and closes the .mdb file.
                If CmdMdb.Connection.State = ConnectionState.Closed Then
                    CmdMdb.Connection.Open()
                End If

                ClasseFuncoesGerais.GravaLog(CmdSql, True, False)
                DTT = Now
                ' ExecuteReader runs the INSERT; the returned reader is closed at once. DTT marks
                ' the start, and the elapsed time goes to the log.
                Dim dr As System.Data.OleDb.OleDbDataReader = CmdMdb.ExecuteReader(CommandBehavior.KeyInfo)
                ClasseFuncoesGerais.GravaLog("Tempo:" & DateTime.Now.Subtract(DTT).ToString & ";OK;ACCESS", False, True)
                dr.Close()
                dr = Nothing
                Valores = Nullo
                CmdMdb.Dispose()

                If ConexaoAccess.State = ConnectionState.Open Then ConexaoAccess.Close()

                Try
                    ' Contador / TotalRegistro is a Double. For example, 25 of 200 gives 12.5,
                    ' which becomes 12 when stored in the Integer Value. A count of 0 gives
                    ' infinity, whose conversion throws and is swallowed here.
                    pBar.Value = (Contador / TotalRegistro) * 100
                Catch ex As Exception
                End Try
                Try
                    Application.DoEvents()
                Catch ex As Exception
                End Try
            End While

            ' A second connection is needed because readerSql is still open on ConexaoSQL, and a
            ' SqlConnection with an open reader cannot run another command unless multiple active
            ' result sets are enabled.
            Dim ConexaoSql_2 = New SqlClient.SqlConnection(Config.ConexaoDados)
            ConexaoSql_2.Open()


            ' With no rows copied the list is empty, and IN () would be invalid SQL, so the UPDATE
            ' is skipped.
            If ClientesString <> "" Then
                ' Clears Novo and Atualizado only for clients just written to the .mdb, so the
                ' next changed-only export sends only rows changed after this one. The filter is
                ' by client code alone, not by store.
                Dim CmdSql_3 = "UPDATE [Clientes] SET [Novo] = 0, [Atualizado] = 0 WHERE [Código Cliente] IN (" & ClientesString & ")"
                Dim CmdUpdate_Sql_3 As New SqlClient.SqlCommand(CmdSql_3, ConexaoSql_2)
                CmdUpdate_Sql_3.ExecuteReader()
            End If
            Try
                ConexaoSQL.Close()
                ConexaoSql_2.Close()
            Catch ex As Exception

            End Try
            Return True

        Catch em As Exception
            ' DTT holds the start of the last INSERT, so the logged time is measured from that
            ' point, and CmdSql carries the statement that was being built or run.
            ClasseFuncoesGerais.GravaLog("Tempo:" & DateTime.Now.Subtract(DTT).ToString & ";ERRO;ACCESS", False, True)
            ComCLS.cErro.GravaLogErro(em, Me, "Comando:" & CmdSql, True)
            Return False
        Finally
            ' Closes both connections even on failure. Closing a connection that is already closed
            ' has no effect, so the earlier closes inside the Try do no harm.
            If ConexaoSQL IsNot Nothing Then ConexaoSQL.Close()
            If ConexaoAccess IsNot Nothing Then ConexaoAccess.Close()
            pBar.Value = 0
            Application.DoEvents()
        End Try
    End Function
    ''' <summary>
    ''' Same row-by-row copy as CopiaClienteMDB, applied to the TimesFutebol rows whose CodigoLoja
    ''' matches the store. There is no changed-only filter and no flag update afterwards.
    ''' </summary>
    Private Function CopiaTimesFutebolMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean

        Dim CmdSql As String = String.Empty
        Dim DTT As DateTime
        Dim ConexaoSQL As SqlClient.SqlConnection = Nothing
        Dim ConexaoAccess As System.Data.OleDb.OleDbConnection = Nothing

        Try
            Dim CamposSql As String

            pBar.Value = 0
            lblAguarde.Text = "Copiando Times de Futebol Loja " & CDbl(Loja)
            Application.DoEvents()

            CamposSql = ComCLS.PreparaCamposInsert(Config.ConexaoMDB, "TimesFutebol", False, False)


            ConexaoSQL = New SqlClient.SqlConnection(Config.ConexaoDados)
            ConexaoSQL.Open()

            Dim CmdSql_2 As String
            ' Every team row of the store is read, whatever the state of cbClientesAtualizados.
            CmdSql_2 = "SELECT " & CamposSql & " FROM [TimesFutebol] WHERE [CodigoLoja] = @Loja"
            Dim CmdConSql As New SqlClient.SqlCommand(CmdSql_2, ConexaoSQL)
            CmdConSql.Parameters.AddWithValue("@Loja", Loja)
            Dim readerSql As SqlClient.SqlDataReader
            readerSql = CmdConSql.ExecuteReader

            '--------------------------------------------------------
            Dim Caminho As String = Config.PathMisterChefCadastrosCompartilhados
            UsarFuncoesInternet.VerificaCaminho(Caminho)
            ConexaoAccess = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Caminho & Arquivo & ";Persist Security Info=False")

            Dim TotalRegistro As Integer = TotalRegistrosTimesFutebol(Loja)
            '--------------------------------------------------------

            Dim Contador As Integer = 0
            Dim Valores As String
            Dim c As Integer = 0
            While readerSql.Read
                For c = 0 To readerSql.FieldCount - 1
                    Select Case Type.GetTypeCode(readerSql(c).GetType)
                        Case TypeCode.Boolean
                            Valores = Valores & crtBooleano(readerSql(c)) & ", "
                        Case TypeCode.Char, TypeCode.String
                            Valores = Valores & crtTexto(readerSql(c)) & ", "
                        Case TypeCode.DateTime
                            Valores = Valores & Util.Conversoes.Converters.crtOptionalData(readerSql(c)) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Double, TypeCode.Decimal
                            Valores = Valores & crtNumero(readerSql(c)) & ", "
                        Case TypeCode.DBNull
                            Valores = Valores & "NULL" & ", "
                        Case TypeCode.Object
                            Dim Guid As New Guid
                            Valores = Valores & Util.Texto.banco(Guid.Parse(readerSql(c).ToString).ToString, 0, False) & ", "
                        Case Else
                            MsgBox("Campo Else: " & Type.GetTypeCode(readerSql(c).GetType))
                            Valores = Valores & "NULL" & ", "
                    End Select
                Next

                Contador = Contador + 1
                CmdSql = "INSERT INTO [TimesFutebol] (" & CamposSql & ") VALUES (" & Mid(Valores, 1, Valores.Length - 2) & ")"

                'insert Mdb
                Dim CmdMdb As New System.Data.OleDb.OleDbCommand(CmdSql, ConexaoAccess)
                If CmdMdb.Connection.State = ConnectionState.Closed Then
                    CmdMdb.Connection.Open()
                End If

                ClasseFuncoesGerais.GravaLog(CmdSql, True, False)
                DTT = Now
                Dim dr As System.Data.OleDb.OleDbDataReader = CmdMdb.ExecuteReader(CommandBehavior.KeyInfo)
                ClasseFuncoesGerais.GravaLog("Tempo:" & DateTime.Now.Subtract(DTT).ToString & ";OK;ACCESS", False, True)
                dr.Close()
                dr = Nothing
                Valores = Nullo
                CmdMdb.Dispose()

                If ConexaoAccess.State = ConnectionState.Open Then ConexaoAccess.Close()

                Try
                    pBar.Value = (Contador / TotalRegistro) * 100
                Catch ex As Exception
                End Try
                Try
                    Application.DoEvents()
                Catch ex As Exception
                End Try

            End While

            Try
                ConexaoSQL.Close()
            Catch ex As Exception

            End Try

            Return True

        Catch em As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & DateTime.Now.Subtract(DTT).ToString & ";ERRO;ACCESS", False, True)
            ComCLS.cErro.GravaLogErro(em, Me, "Comando:" & CmdSql, True)
            Return False
        Finally
            If ConexaoSQL IsNot Nothing Then ConexaoSQL.Close()
            If ConexaoAccess IsNot Nothing Then ConexaoAccess.Close()
            pBar.Value = 0
            Application.DoEvents()
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of Clientes rows of the store. Its only use is as the progress bar
    ''' denominator in CopiaClienteMDB.
    ''' </summary>
    Private Function TotalRegistros(ByVal Loja As String) As Integer

        Dim ALPC_Connection = New SqlClient.SqlConnection(Config.ConexaoDados)
        ALPC_Connection.Open()

        'Pega Total de Linhas a serem migradas para o access
        Dim ALPC_SQL As String = "SELECT COUNT(*) AS Total FROM [Clientes] WHERE Loja = @Loja"
        Dim ALPC_CMD As New SqlClient.SqlCommand(ALPC_SQL, ALPC_Connection)
        ALPC_CMD.Parameters.AddWithValue("@Loja", Loja)
        Dim ALPC_Total As Integer = 0
        Dim ALPC_READER As SqlClient.SqlDataReader
        ALPC_READER = ALPC_CMD.ExecuteReader
        While ALPC_READER.Read
            ' COUNT(*) gives exactly one row, so the loop reads that single value; GetInt32 fits
            ' because COUNT returns int.
            ALPC_Total = ALPC_READER.GetInt32(0)
        End While
        ALPC_Connection.Close()

        Return ALPC_Total
    End Function
    ''' <summary>
    ''' Returns the number of TimesFutebol rows of the store, used only as the progress bar
    ''' denominator in CopiaTimesFutebolMDB.
    ''' </summary>
    Private Function TotalRegistrosTimesFutebol(ByVal Loja As String) As Integer

        Dim ALPC_Connection = New SqlClient.SqlConnection(Config.ConexaoDados)
        ALPC_Connection.Open()

        'Pega Total de Linhas a serem migradas para o access
        Dim ALPC_SQL As String = "SELECT COUNT(*) AS Total FROM [TimesFutebol] WHERE [CodigoLoja] = @Loja"
        Dim ALPC_CMD As New SqlClient.SqlCommand(ALPC_SQL, ALPC_Connection)
        ALPC_CMD.Parameters.AddWithValue("@Loja", Loja)
        Dim ALPC_Total As Integer = 0
        Dim ALPC_READER As SqlClient.SqlDataReader
        ALPC_READER = ALPC_CMD.ExecuteReader
        While ALPC_READER.Read
            ALPC_Total = ALPC_READER.GetInt32(0)
        End While
        ALPC_Connection.Close()

        Return ALPC_Total
    End Function

    ''' <summary>
    ''' Returns True only when CopiaClientesWS succeeds. An early exit or an exception leaves the
    ''' default False, which stops ExportarCliente before any store file is built.
    ''' </summary>
    Private Function CopiaWS() As Boolean

        Try
            lblAguarde.Text = "Aguarde, Copiando Clientes - WS..."
            FuncoesDados.FrmEvento()
            If Not CopiaClientesWS() Then Exit Function
            CopiaWS = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Deletes every row of Clientes on Config.ConexaoDados, then inserts again each row of the
    ''' DataSet returned by RetornaDataSet, one ClienteInsert call per row.
    ''' </summary>
    Private Function CopiaClientesWS() As Boolean
        CopiaClientesWS = False
        Try

            Dim Resposta As String = "Erro ao importar informações do WebService"

            ' The delete has no WHERE clause, so all client rows go before the reload; if it
            ' reports failure the message is shown and the function ends with False.
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "Delete Clientes", False, True, False) Then
                MsgBox(Resposta, MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Source rows come from RetornaDataSet with an empty first argument and the Clientes
            ' SELECT, ordered by store and client code.
            Dim dsClientes As DataSet = FuncoesDados.ComCLS.RetornaDataSet("", "SELECT * FROM [Clientes] ORDER BY [Loja], [Código Cliente]", True, True)

            For count As Integer = 0 To dsClientes.Tables(0).Rows.Count - 1

                ' Each field is read through C_dsNullCampo with "" as the fallback value, and the
                ' fields are passed in a fixed order that must match ClienteInsert's parameter
                ' list.
                FuncoesDados.ComCLS.ClienteInsert(Config.ConexaoDados, False, _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Nome Cliente", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Operador", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Endereço", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Bairro", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Cidade", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Estado", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "CEP", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "DDD", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Telefone", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Fax", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "e-mail", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "RG", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "CPF", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Cartão de Crédito", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Nº Cartão", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Cheque Sem Fundo", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Data Nascimento", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Tipo", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Mala Direta", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Observação", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Fidelidade", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Homem", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Não aceitar Pendura", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Taxa Entrega", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "www", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Desconto", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Limite", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Loja", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "CGC", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Inscrição Estadual", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "GUID", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Código Externo", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Observação Bloqueio", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Cliente Especial", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Texto Sugestão", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Código Segurança Cartão", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Validade Cartão", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Tipo Midia", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Tipo Moradia", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Contador CEP", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Atualizado", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Novo", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "CNPJ Empresa", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Nome Empresa", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Código Setor Empresa", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Nome Setor Empresa", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Código Tipo Funcionário", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Nome Tipo Funcionário", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Código Cliente", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Numero Cracha", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "IBGE Municipio", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "IBGE UF", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Numero", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Complemento", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Codigo_Regiao", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Contato_Comercial", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "DDD_Celular", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Telefone_Celular", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "DDD_FAX", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "DDD_Comercial", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Telefone_Comercial", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Email_Alternativo", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "Tipo_Pessoa", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "SolicitarCPFNota", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "FidelidadeWeb", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "CpfNoCupomFiscalFidelidade", False, ""), _
                                                FuncoesDados.C_dsNullCampo(dsClientes.Tables(0).Rows(count), "NomeTimeFutebol", False, ""))

            Next
            ' Reached only when every row was passed to ClienteInsert without an exception.
            Return True

        Catch ex As Exception
            ' Any failure is shown to the user and the function returns False, so the export stops.
            MsgBox(ex.Message)
        End Try
    End Function
End Class
