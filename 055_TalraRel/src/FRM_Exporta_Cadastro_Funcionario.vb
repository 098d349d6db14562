' Exports employee records and their access rights, one package per selected store, and uploads
' each package by FTP. On load the store grid is filled either from the Lojas table (multi-store
' licence) or with a single in-memory row for the configured store. Export walks the checked rows
' in order. For each store it can first refresh local SQL data from the web service, then copy a
' template .mdb and link it to SQL Server. It fills the file through that link, unlinks, zips with
' a password, deletes the .mdb, uploads the zip and unchecks the row. The form refuses to close
' until AllowCloseFRM is set, which only CloseFRM and a failed load do.
Imports System.IO

Public Class FRM_Exporta_Cadastro_Funcionario

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Gate read by the Closing handler: while False every close request is cancelled, so any code
    ''' path that closes the form must set it to True first.
    ''' </summary>
    Private AllowCloseFRM As Boolean
    ''' <summary>
    ''' Helper used here for two things only: creating the local working folder and uploading the
    ''' finished zip by FTP.
    ''' </summary>
    Dim UsarFuncoesInternet As New ClassesMisterChefNet.ClassesInternet
    ''' <summary>
    ''' The next three fields are filled only in the single-store branch of CarregaGradeLoja.
    ''' ItemDataset writes into ds.Tables(0), so the DataSet and its table must exist before it is
    ''' called.
    ''' </summary>
    Private ds As DataSet
    Private dt As DataTable
    Private ItemDataRow As DataRow

    ''' <summary>
    ''' If PageLoadFRM fails, the flag is set before Close. Otherwise the Closing handler would
    ''' cancel the close and leave an empty form open.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoadFRM() = False Then
                AllowCloseFRM = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the store grid loads. An exception raised after that point, such as from
    ''' the menu locking, is reported but the result stays True because it was already assigned.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        'Favor nao alterar esta rotina
        PageLoadFRM = False
        UsarCLS.RotinaErro = "PageLoadFRM"
        Try
            UsarCLS.FormularioProgramaErro = "Exportacao Cadastro Funcionario"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"
            Me.Cursor = Cursors.WaitCursor
            ' Progress bar starts at zero; the copy routines also reset it after each table.
            PbControl3.Position = 0
            If CarregaGradeLoja() = True Then
                PageLoadFRM = True
            Else
                PageLoadFRM = False
                Exit Function
            End If
            ' Without the multi-store licence the grid holds one row, so the mark-all and
            ' unmark-all options are locked and the title shows the single-store wording.
            If Licenca_Multilojas = False Then
                BloqueiaMenu(PbMenuMarcarTodos)
                BloqueiaMenu(PbMenuDesmarcaTodas)
                Me.Text = ":: Exporta Cadastro de Funcionários para Loja ::"
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Fills GridControlLojas by one of two paths and returns False on any failure, which makes the
    ''' form close during load.
    ''' </summary>
    Private Function CarregaGradeLoja() As Boolean
        CarregaGradeLoja = False
        UsarCLS.RotinaErro = "CarregaGradeLoja1"
        Try
            If Licenca_Multilojas = True Then
                ' TOP limits the grid to the licensed number of stores, taken in store-code order.
                ' For example, with a licence count of 3 only the three lowest store codes are
                ' listed.
                Dim SQLStr As Object = "SELECT Top " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja], [Marcar], [Cidade], [Estado], Telefone, DDD From [Lojas] ORDER BY [Código Loja]"
                If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControlLojas, SQLStr, UsarCLS.TemWEB) = True Then
                    CarregaGradeLoja = True
                Else
                    CarregaGradeLoja = False
                End If
                ' Leaves here so the multi-store path never falls through into the in-memory table
                ' built below.
                Exit Function
            End If
            ' Single-store path: a fresh table named Loja is built with only the columns the grid
            ' needs here. Telefone and DDD from the SQL path are absent.
            ds = New DataSet
            dt = New DataTable
            ds.Tables.Clear()
            dt.TableName = "Loja"
            ' Type codes passed to ColunaDataset: 1 is Decimal, 2 is String and 4 is Boolean;
            ' Marcar must be Boolean so the grid shows a checkbox value.
            Call ColunaDataset(dt, "Código Loja", 1)
            Call ColunaDataset(dt, "Nome Loja", 2)
            Call ColunaDataset(dt, "Cidade", 2)
            Call ColunaDataset(dt, "Estado", 2)
            Call ColunaDataset(dt, "Marcar", 4)
            ds.Tables.Add(dt)
            ' The configured store is added already checked, so a single-store user can export
            ' without ticking anything. CDec throws if ConfigLoja is not numeric, which is caught
            ' below and fails the load.
            Call ItemDataset(CDec(UsarCLS.ConfigLoja), UsarCLS.ConfigNomeFantasia, True, UsarCLS.ConfigCidade, UsarCLS.ConfigEstado)
            ' Binds to table index 0, the only table added above.
            GridControlLojas.DataSource = ds.Tables(0)
            CarregaGradeLoja = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends one store row to ds.Tables(0), matching columns by name. Any error, such as a
    ''' missing column, is shown in a message box and the function returns False.
    ''' </summary>
    Private Function ItemDataset(ByVal Codigo As Decimal, ByVal Loja As String, ByVal Marcado As Boolean, ByVal Cidade As String, ByVal Estado As String) As Boolean
        ItemDataset = False
        Try
            ItemDataRow = ds.Tables(0).NewRow
            ItemDataRow("Código Loja") = Codigo
            ItemDataRow("Nome Loja") = Loja
            ItemDataRow("Cidade") = Cidade
            ItemDataRow("Estado") = Estado
            ItemDataRow("Marcar") = Marcado
            ds.Tables(0).Rows.Add(ItemDataRow)
            ItemDataset = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Adds one named column to the given table, with its type picked by code. Code 3 gives
    ''' DateTime, and any other code leaves the DataColumn at its default String type.
    ''' </summary>
    Private Function ColunaDataset(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        ColunaDataset = False
        Try
            Dim Column1 As New DataColumn
            Column1.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    Column1.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    Column1.DataType = System.Type.GetType("System.String")
                Case 3
                    Column1.DataType = System.Type.GetType("System.DateTime")
                Case 4
                    Column1.DataType = System.Type.GetType("System.Boolean")
            End Select
            Datatable1.Columns.Add(Column1)
            ColunaDataset = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, Nothing)
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape goes through CloseFRM so the close flag is set; without it the Closing handler would
    ''' cancel the close.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape : CloseFRM() : e.Handled = False : Exit Sub
            End Select

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The flag must be set before Close because the Closing event fires inside the Close call.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            AllowCloseFRM = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any exception that escapes ExportaFuncionario is swallowed here, so the menu click never
    ''' raises.
    ''' </summary>
    Private Sub PbMenuExportar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportar.Click
        Try
            ExportaFuncionario()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after every checked store has been packaged and uploaded. Any failing step
    ''' exits at once. Stores handled before it stay uploaded and unchecked, while the failing store
    ''' and those after it stay checked, so running again resends only those.
    ''' </summary>
    Private Function ExportaFuncionario() As Boolean
        ExportaFuncionario = False
        UsarCLS.RotinaErro = "ExportaFuncionario"
        Try
            Dim ItensCount As Integer

            Dim Arquivo As String

            Try
                ' Fixed local working folder. Besides holding each store's output, it must already
                ' contain the template EnvioFuncionarios.mdb.
                Dim Caminho As String = "C:\Ms\MisterChefNet\Dados\Cadastros\Funcionarios\"

                'cria o diretorio caso ele não exista
                Call UsarFuncoesInternet.VerificaCaminho(Caminho)

                Cursor = Cursors.WaitCursor
                PbAguarde.Visible = True
                PbControl3.Position = 0
                PbControl3.Visible = True
                Windows.Forms.Application.DoEvents()
                ItensCount = 0
                ' Commits a checkbox edit still open in the grid editor, so both loops below read
                ' the value the user just set.
                GridView5.PostEditor()
                GridView5.UpdateCurrentRow()
                Dim ItensI As Integer
                ' First pass only counts checked rows, for the final message; it compares the cell
                ' value, while the second pass selects by the cell's display text.
                For ItensI = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellValue(ItensI, "Marcar") <> False Then
                        ItensCount += 1
                    End If
                Next
                For ItensI = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(ItensI, "Marcar") = "Checked" Then
                        ' Moving focus to the row being exported shows the user which store is in
                        ' progress.
                        GridView5.FocusedRowHandle = ItensI
                        Call FrmEvento()
                        If UsarCLS.TemWEB = True Then
                            ' With TemWEB, this store's local SQL rows are replaced from the web
                            ' service before the Access file is built from them. A failed CopiaWS
                            ' stops the export.
                            If Not CopiaWS(UsarCLS.crtNumero(GridView5.GetRowCellDisplayText(ItensI, "Código Loja"))) Then Exit Function
                        End If

                        ' Base name shared by the .mdb, the .zip and the linked-server entry:
                        ' "LJ", the store code formatted to a fixed width of 4, then
                        ' "Funcionarios".
                        Arquivo = "LJ" & UsarCLS.Formata_Numero_Fixo(GridView5.GetRowCellDisplayText(ItensI, "Código Loja"), 4, 0) & "Funcionarios"

                        ' Leftovers from an earlier run are removed first; File.Copy without
                        ' overwrite throws if the destination .mdb already exists.
                        If File.Exists(Caminho & Arquivo & ".zip") Then
                            File.Delete(Caminho & Arquivo & ".zip")
                        End If

                        If File.Exists(Caminho & Arquivo & ".mdb") Then
                            File.Delete(Caminho & Arquivo & ".mdb")
                        End If

                        If File.Exists(Caminho & "EnvioFuncionarios.mdb") Then
                            ' Each store gets a fresh copy of the template, so data from another
                            ' store's export never carries over.
                            File.Copy(Caminho & "EnvioFuncionarios.mdb", Caminho & Arquivo & ".mdb")
                        Else
                            MontaMsgBox("Arquivo base nao encontrado !", 3, UsarCLS.paf_nome)
                            Exit Function
                        End If

                        ' ------------------------------------- '
                        ' Efetua link com arquivo no SQL SERVER '
                        ' ------------------------------------- '

                        ' Desfaz o link para limpeza do banco de dados.mdb
                        Try
                            ' Drops any link left under this name by an earlier run before adding
                            ' it again. Errors are ignored because usually no such link exists.
                            UsarCLS.linkedDelete(Arquivo & ".mdb", UsarCLS.ConexaoMDB, False)
                        Catch ex As Exception

                        End Try

                        ' Inseri o Link
                        If UsarCLS.linkedMdbInsert(UsarCLS.ConexaoMDB, Arquivo & ".mdb", Caminho & Arquivo & ".mdb") = False Then
                            ' Without the link the INSERTs below have no destination, so the
                            ' export stops for this and later stores.
                            MontaMsgBox("Erro ao fazer o link do arquivo.mdb com o SQL!", 3, UsarCLS.paf_nome)
                            Exit Function
                        End If

                        ' Valida o Link
                        If UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoMDB) = False Then
                            ' A link that does not validate stops the export without a message
                            ' from this routine.
                            ExportaFuncionario = False
                            Exit Function
                        End If

                        ' ----------------------------------------- '
                        ' Copia os Funcionários para o Banco.mdb    '
                        ' ----------------------------------------- '
                        If CopiaFuncionarioMDB(Arquivo & ".mdb", GridView5.GetRowCellDisplayText(ItensI, "Código Loja")) = False Then
                            ' Employees are copied before their access rights, and a failure in
                            ' either stops the export before the file is zipped or sent.
                            ExportaFuncionario = False
                            Exit Function
                        End If

                        ' ----------------------------------------- '
                        ' Copia os Acesso dos Funcionários          '
                        ' ----------------------------------------- '
                        If CopiaAcessoMDB(Arquivo & ".mdb", GridView5.GetRowCellDisplayText(ItensI, "Código Loja")) = False Then
                            ExportaFuncionario = False
                            Exit Function
                        End If

                        ' Desfaz o link para limpeza do banco de dados.mdb
                        Try
                            ' The link is removed again once the data is in the file, so no link
                            ' to this store's .mdb remains registered after the file is zipped and
                            ' deleted.
                            UsarCLS.linkedDelete(Arquivo & ".mdb", UsarCLS.ConexaoMDB, False)
                        Catch ex As Exception

                        End Try

                        ' Zipa arquivos
                        If Not ZipaArquivo(AxActiveZip1, Caminho, Arquivo & ".zip", Caminho, Arquivo & ".mdb", CStr(ConfigSenhaZip)) Then
                            ' The zip is written to the same folder and protected with
                            ' ConfigSenhaZip; a failure leaves the .mdb on disk.
                            MontaMsgBox("Erro ao compactar o arquivo.mdb !", 3, UsarCLS.paf_nome)
                            Exit Function
                        End If

                        ' Apaga arquivo.mdb   
                        If File.Exists(Caminho & Arquivo & ".mdb") Then File.Delete(Caminho & Arquivo & ".mdb")

                        ' ----------------------------------------- '
                        ' Copia arquivo zip para o site             '
                        ' ----------------------------------------- '
                        Dim RetornoFTP As Boolean
                        ' Remote folder is Licenca_DiretorioSite/<store code>/Funcionarios. The
                        ' code goes through CDblMister here, not the fixed-width formatting used
                        ' for the file name. The local zip is kept after upload.
                        RetornoFTP = UsarFuncoesInternet.UploadArquivoFTP(Config_Site, Config_Site_Usuario, Config_Site_Senha, Licenca_DiretorioSite & "/" & UsarCLS.CDblMister(GridView5.GetRowCellDisplayText(ItensI, "Código Loja")) & "/Funcionarios", Caminho & Arquivo & ".zip", False)

                        If RetornoFTP = True Then
                            ' Unchecking marks the store as done, so a later run after a failure
                            ' skips it.
                            GridView5.SetRowCellValue(ItensI, "Marcar", False)
                        Else
                            MontaMsgBox("Erro ao copiar para o site !", 3, UsarCLS.paf_nome)
                            Exit Function
                        End If

                    End If
                Next
                ' Messages use the count from the first pass. Zero checked rows reaches here
                ' without any work and asks the user to select a store.
                PbAguarde.Visible = False
                Cursor = Cursors.Default
                If ItensCount = 0 Then
                    MontaMsgBox("Selecione uma loja !", 2, UsarCLS.paf_nome)
                ElseIf ItensCount = 1 Then
                    MontaMsgBox("Arquivo exportado com sucesso !", 1, UsarCLS.paf_nome)
                Else
                    MontaMsgBox("Arquivos exportados com sucesso !", 1, UsarCLS.paf_nome)
                End If
                ExportaFuncionario = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OKOnly, Nothing)
            End Try
        Finally
            ' Runs on every exit path, including the early Exit Function calls, so the wait
            ' indicator and cursor never stay on.
            PbControl3.Position = 0
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Checks every grid row; this menu is locked when there is no multi-store licence.
    ''' </summary>
    Private Sub PbMenuMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMarcarTodos.Click
        Try
            Dim I As Integer
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", True)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unchecks every grid row; locked in single-store mode like the option above.
    ''' </summary>
    Private Sub PbMenuDesmarcaTodas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuDesmarcaTodas.Click
        Try
            Dim I As Integer
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", False)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cancels every close request unless AllowCloseFRM was set, so the window's own close button
    ''' has no effect.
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
    ''' Copies this store's employees into the linked .mdb. It reads employee keys from the main
    ''' database, and for each key one INSERT ... SELECT runs on SQL Server over ConexaoMDB. That
    ''' statement pulls the full row from the main database by four-part name into the linked file's
    ''' table. Returns False on any error, leaving the file partly filled.
    ''' </summary>
    Private Function CopiaFuncionarioMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean
        CopiaFuncionarioMDB = False
        Dim objConDADOS As SqlClient.SqlConnection = Nothing
        Dim objConMDB As SqlClient.SqlConnection = Nothing
        Try
            PbControl3.Position = 0
            ' CDbl throws if the store code text is not numeric, which sends control to the Catch
            ' and returns False.
            PbAguarde.Text = "Copiando Funcionários Loja " & CStr(CDbl(Loja))
            Windows.Forms.Application.DoEvents()

            Dim InsertFiltro As String
            Dim InsertSql As String
            Dim objCmdSelectDADOS As SqlClient.SqlCommand
            Dim objDadosDADOS As SqlClient.SqlDataReader
            Dim ds2 As DataSet
            Dim RegCount As Integer
            Dim RegTotal As Integer

            'cria a string com os campos de insert
            InsertFiltro = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoMDB, "Funcionários")

            objConDADOS = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            objConDADOS.Open()

            objCmdSelectDADOS = New SqlClient.SqlCommand("SELECT * FROM [Funcionários] WHERE Loja = @Loja ORDER BY [Código Funcionário]", objConDADOS)
            objCmdSelectDADOS.Parameters.Add("@Loja", CDbl(Loja))

            objDadosDADOS = objCmdSelectDADOS.ExecuteReader()

            'conecta com o ACCESS - Destino
            objConMDB = New SqlClient.SqlConnection(UsarCLS.ConexaoMDB)
            ' A second connection is needed because the reader keeps objConDADOS busy until it is
            ' closed; SqlClient does not run other commands on a connection with an open reader
            ' unless MARS is enabled.
            objConMDB.Open()

            ds2 = New DataSet
            ' This second query only supplies the row total for the progress bar; the New DataSet
            ' above is replaced immediately.
            ds2 = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Funcionários] WHERE Loja = " & CDbl(Loja) & " ORDER BY [Código Funcionário]", False)
            RegTotal = ds2.Tables(0).Rows.Count
            RegCount = 0

            Do While objDadosDADOS.Read()
                RegCount = RegCount + 1
                ''' Responsavel por Filear no Banco de dados

                InsertSql = "INSERT INTO [" & Arquivo & "]...[Funcionários] (" & InsertFiltro & ") SELECT " & InsertFiltro & " FROM [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Funcionários] WHERE [Código Funcionário] = @Codigo AND [Loja] = @Loja"

                'conecta com o ACCESS - Destino
                Dim objCmdInsertMDB As SqlClient.SqlCommand = New SqlClient.SqlCommand(InsertSql, objConMDB)
                ' Key values come from the current reader row, so each INSERT copies exactly that
                ' employee for that store.
                objCmdInsertMDB.Parameters.Add("@Codigo", objDadosDADOS.Item("Código Funcionário"))
                objCmdInsertMDB.Parameters.Add("@Loja", objDadosDADOS.Item("Loja"))
                objCmdInsertMDB.ExecuteNonQuery()

                Try
                    ' Percent done, for example 3 of 12 rows gives 25. The Double is rounded on
                    ' assignment, so 1 of 3 shows 33. Errors here are ignored so progress never
                    ' stops the copy.
                    PbControl3.Position = (RegCount / RegTotal * 100)
                    Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                End Try

            Loop

            Try
                ' Closing here and again in Finally is harmless, since SqlConnection.Close may be
                ' called on an already closed connection.
                objConDADOS.Close()
                objConMDB.Close()
            Catch ex As Exception

            End Try

            CopiaFuncionarioMDB = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            If objConDADOS IsNot Nothing Then objConDADOS.Close()
            If objConMDB IsNot Nothing Then objConMDB.Close()
            PbControl3.Position = 0
            Windows.Forms.Application.DoEvents()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as CopiaFuncionarioMDB for Funcionários Acesso, except that the reader groups
    ''' by employee and store. Each iteration's INSERT ... SELECT therefore copies all of that
    ''' employee's access rows at once, so an employee with five access rows costs one statement,
    ''' not five.
    ''' </summary>
    Private Function CopiaAcessoMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean
        CopiaAcessoMDB = False
        Dim objConDADOS As SqlClient.SqlConnection = Nothing
        Dim objConMDB As SqlClient.SqlConnection = Nothing
        Try
            PbControl3.Position = 0
            PbAguarde.Text = "Copiando Acessos Loja " & CStr(CDbl(Loja))
            Windows.Forms.Application.DoEvents()

            Dim InsertFiltro As String
            Dim InsertSql As String
            Dim objCmdSelectDADOS As SqlClient.SqlCommand
            Dim objDadosDADOS As SqlClient.SqlDataReader
            Dim ds2 As DataSet
            Dim RegCount As Integer
            Dim RegTotal As Integer

            'cria a string com os campos de insert
            InsertFiltro = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoMDB, "Funcionários Acesso")

            objConDADOS = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            objConDADOS.Open()

            objCmdSelectDADOS = New SqlClient.SqlCommand("SELECT [Código Funcionário], [Loja] FROM [Funcionários Acesso] WHERE Loja = @Loja GROUP BY [Código Funcionário], [Loja] ORDER BY [Código Funcionário]", objConDADOS)
            objCmdSelectDADOS.Parameters.Add("@Loja", CDbl(Loja))
            objDadosDADOS = objCmdSelectDADOS.ExecuteReader()

            'conecta com o ACCESS - Destino
            objConMDB = New SqlClient.SqlConnection(UsarCLS.ConexaoMDB)
            objConMDB.Open()

            ds2 = New DataSet
            ' Counts the same grouped rows the reader returns, so the progress total matches the
            ' number of loop iterations.
            ds2 = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código Funcionário], [Loja] FROM [Funcionários Acesso] WHERE Loja = " & CDbl(Loja) & " GROUP BY [Código Funcionário], [Loja] ORDER BY [Código Funcionário]", False)
            RegTotal = ds2.Tables(0).Rows.Count
            RegCount = 0
            Do While objDadosDADOS.Read()
                RegCount = RegCount + 1
                ''' Responsavel por Filear no Banco de dados

                InsertSql = "INSERT INTO [" & Arquivo & "]...[Funcionários Acesso] (" & InsertFiltro & ") SELECT " & InsertFiltro & " FROM [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Funcionários Acesso] WHERE [Código Funcionário] = @Codigo AND [Loja] = @Loja"

                'conecta com o ACCESS - Destino
                Dim objCmdInsertMDB As SqlClient.SqlCommand = New SqlClient.SqlCommand(InsertSql, objConMDB)
                objCmdInsertMDB.Parameters.Add("@Codigo", objDadosDADOS.Item("Código Funcionário"))
                objCmdInsertMDB.Parameters.Add("@Loja", objDadosDADOS.Item("Loja"))
                objCmdInsertMDB.ExecuteNonQuery()

                Try
                    ' Same percentage calculation as the employee copy, with the grouped employee
                    ' count as the total.
                    PbControl3.Position = (RegCount / RegTotal * 100)
                Catch ex As Exception
                End Try
                Try
                    Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                End Try
            Loop

            Try
                objConDADOS.Close()
                objConMDB.Close()
            Catch ex As Exception

            End Try

            CopiaAcessoMDB = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            If objConDADOS IsNot Nothing Then objConDADOS.Close()
            If objConMDB IsNot Nothing Then objConMDB.Close()
            PbControl3.Position = 0
            Windows.Forms.Application.DoEvents()
        End Try
    End Function

    ''' <summary>
    ''' Refreshes this store's employees and access rights in the local SQL database from the web
    ''' service. Returns False when the employee refresh fails, and the export then stops.
    ''' </summary>
    Private Function CopiaWS(ByVal Loja) As Boolean
        Try
            PbAguarde.Text = "Aguarde, Copiando Funcionários Loja (" & Loja & ") - WS..."
            Call FrmEvento()
            ' When the employee refresh fails, the function leaves with its default False and the
            ' access refresh is not attempted.
            If Not CopiaFuncionariosWS(Loja) Then Exit Function

            PbAguarde.Text = "Aguarde, Copiando Acessos Loja (" & Loja & ") - WS..."
            Call FrmEvento()
            ' The access refresh result is not checked, so the export continues with whatever
            ' access rows are in the local table.
            Call CopiaFuncionariosAcessosWS(Loja)

            CopiaWS = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, Nothing)
        End Try
    End Function

    Private Function CopiaFuncionariosWS(ByVal Loja As String) As Boolean
        CopiaFuncionariosWS = False
        Try
            Dim Msg As String
            Dim IFCount As Integer
            Dim ds As DataSet

            Msg = ("Erro ao importar informações do WebService")

            ' The web service data is read before the store's rows are deleted, so a failed read
            ' leaves them in place. If an insert then fails, the local table is left with only part
            ' of this store's rows.
            ds = UsarCLS.RetornaDataSet("", "Select * From Funcionários Where Loja=" & crtNumero(Loja) & " ORDER BY [Código Funcionário]", True)
            ' Nothing from the web service read means no rows could be fetched; the function
            ' returns False before the local rows are touched.
            If ds Is Nothing Then Exit Function

            ' Deletes every local employee of this store, so the inserts below rebuild the store's
            ' list exactly from the web service rows.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Delete Funcionários Where Loja=" & crtNumero(Loja), False) = False Then
                MsgBox(Msg, MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Each web row is passed field by field. Null fields become "", flag fields go through
            ' CBoolMister, and the IBGE codes go through CDblMister then CInt. A value outside
            ' Integer range throws and lands in the Catch. FuncionarioInsert's return value is not
            ' checked.
            For IFCount = 0 To ds.Tables(0).Rows.Count - 1
                UsarCLS.FuncionarioInsert(UsarCLS.ConexaoDados, False,
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Código Funcionário", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Nome Funcionário", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Operador", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Endereço", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Bairro", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Cidade", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Estado", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "CEP", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Telefone", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Carteira Profissional", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "CPF", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Setor", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Cargo", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "RG", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Data Nascimento", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Data Admissão", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Data Demissão", False, ""),
                                            CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Habilitado", False, "")),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Observação", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Senha", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Comissão", False, ""),
                                            CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Tablita", False, "")),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Mão Touch Screen", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "DDD", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Loja", False, ""),
                                            CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Perfil", False, "")),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Membro de Perfil", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Repique", False, ""),
                                            CInt(CDblMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "IBGE Cidade", False, ""))),
                                            CInt(CDblMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "IBGE Estado", False, ""))),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Numero", False, ""),
                                            C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Complemento", False, "")
                                             )
            Next

            CopiaFuncionariosWS = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Same read, delete and reinsert sequence as CopiaFuncionariosWS, applied to this store's rows
    ''' in Funcionários Acesso.
    ''' </summary>
    Private Function CopiaFuncionariosAcessosWS(ByVal Loja As String) As Boolean
        CopiaFuncionariosAcessosWS = False
        Try
            Dim Msg As String
            Dim IFCount As Integer
            Dim ds As DataSet

            Msg = ("Erro ao importar informações do WebService")

            ' The web read happens before the delete, so a read that returns Nothing leaves the
            ' local access rows in place.
            ds = UsarCLS.RetornaDataSet("", "Select * From [Funcionários Acesso] Where Loja=" & crtNumero(Loja) & " ORDER BY [Código Funcionário]", True)
            If ds Is Nothing Then Exit Function

            ' A failed delete shows the import error and stops before any insert, so no duplicates
            ' are added on top of old rows.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Delete [Funcionários Acesso] Where Loja=" & crtNumero(Loja), False) = False Then
                MsgBox(Msg, MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Each access row is rebuilt from the web data; the four permission flags go through
            ' CBoolMister, and null fields become "".
            For IFCount = 0 To ds.Tables(0).Rows.Count - 1
                UsarCLS.FuncionarioAcessoInsert(UsarCLS.ConexaoDados, False,
                        C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Código Funcionário", False, ""),
                        C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Tela", False, ""),
                        C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Modulo", False, ""),
                        CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Incluir", False, "")),
                        CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Gravar", False, "")),
                        CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Excluir", False, "")),
                        CBoolMister(C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Visualizar", False, "")),
                        C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Operador", False, ""),
                        C_dsNullCampo(ds.Tables(0).Rows(IFCount), "Loja", False, "")
                )
            Next

            CopiaFuncionariosAcessosWS = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, Nothing)
        End Try
    End Function

End Class
