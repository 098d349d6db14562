' Lists the stores that can receive product data and, for each checked store, builds a database
' file from a template, fills it, zips it, uploads it by FTP and records the send date. On load,
' FrmLoad sets the title and the mark/unmark menus from the multi-store license, then frmGrade
' fills the store grid. With the license, the grid comes from the Lojas table; without it, the
' grid holds a single in-memory row for the current store. ExportaCadastro reads the Marcar column
' of GridView5 and processes the checked rows in grid order. ValidaUltimaImportacao runs the other
' way: it downloads LJ*.txt files and stamps each store's last update. The AllowClose field is
' shared by the close paths, and the Closing handler cancels any close while it is False.
Imports System.Math
Imports System
Imports System.Data
Imports System.IO
Imports System.ComponentModel
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports MenuPaf
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Exporta_Cadastro_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form Load"
    ''' <summary>
    ''' If loading fails, AllowClose is set before Close so the Closing handler does not cancel it.
    ''' Any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() = False Then
                AllowClose = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when frmGrade succeeds. If an exception occurs, its message is shown and
    ''' the result stays False.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            ' Without the multi-store license the grid has only one row, so Mark All and Unmark
            ' All are blocked. With the license they are enabled on F9 and F10.
            If FuncoesDados.Licenca_Multilojas = False Then
                Me.Text = "Exporta Cadastro de Produtos e Composições para Loja"
                BloqueiaMenu(btnMenuMarcarTodos)
                BloqueiaMenu(btnMenuDesmarcaTodas)
                PbControl3.Position = 0
            Else
                Me.Text = "Exporta Cadastro de Produtos e Composições para Lojas"
                DesbloqueiaMenu(btnMenuMarcarTodos, Shortcut.F9)
                DesbloqueiaMenu(btnMenuDesmarcaTodas, Shortcut.F10)
                PbControl3.Position = 0
            End If
            If frmGrade() = True Then
                FrmLoad = True
            Else
                FrmLoad = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the grid was filled. On an exception the message is shown and the result
    ''' stays False.
    ''' </summary>
    Private Function frmGrade() As Boolean
        frmGrade = False
        Try
            If Licenca_Multilojas = True Then
                Dim sql As String
                ' TOP limits the list to the licensed store count. The join keeps only stores
                ' linked to the current user code, and ISNULL turns a missing Marcar into
                ' unchecked.
                sql = " SELECT DISTINCT Top " & Licenca_Multilojas_QTDE & _
                    " Lojas.[Código Loja]," & _
                    " Lojas.[Nome Loja]," & _
                    " ISNULL(Lojas.Marcar, 0) AS Marcar," & _
                    " Lojas.Cidade, Lojas.Estado, Lojas.Telefone, Lojas.DDD," & _
                    " Lojas.[Ultima Atualização], Lojas.[Ultimo Envio],  loja_usuario.usuario fROM Lojas INNER JOIN" & _
                    " loja_usuario ON Lojas.[Código Loja] = loja_usuario.loja" & _
                    " WHERE loja_usuario.usuario = " & Config.ConfigUsuarioCodigo & _
                    " ORDER BY Lojas.[Código Loja]"
                ' The grid load result becomes the function's result.
                If GridLoadModulo(Config.ConexaoDados, GridControlLojas, sql, Config.TemWEB) = True Then
                    frmGrade = True
                Else
                    frmGrade = False
                End If
            Else
                ' The single-store path hides the sent and received columns. It then builds a Loja
                ' table whose columns are added by ColunaDataset in this order before any row is
                ' added.
                ColunaEnviado.Visible = False
                ColunaRecebido.Visible = False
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
                ' The current store's row is created already checked, so Export needs no selection
                ' on a single-store license.
                ItemDataset(ClasseFuncoesGerais.ConfigLoja, Config.ConfigNomeFantasia, True, Config.ConfigCidade, Config.ConfigEstado)
                GridControlLojas.DataSource = ds.Tables(0)
                frmGrade = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Download"
    ''' <summary>
    ''' Clears old LJ*.txt files from the receive folder and downloads *.txt files from each checked
    ''' store's FTP folder. It then stamps each store's last update date from the downloaded file
    ''' names. Returns True once all files are processed, even if some updates failed.
    ''' </summary>
    Private Function ValidaUltimaImportacao() As Boolean
        Dim FTPcls As ClassesDraveDex.FTP
        FTPcls = New ClassesDraveDex.FTP
        FTPcls.ParametroFTP()
        ValidaUltimaImportacao = False
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim Path03 As String = "C:\Ms\DraveDex\Dados\Cadastros\Recebidos\"
            Dim Marcado As Boolean
            Dim UsarNET As ClassesInternet
            UsarNET = New ClassesInternet
            UsarNET.CaminhoImportaProduto()

            ' The result of the cleanup is not checked, so the downloads still run if it fails.
            Call ArquivoDelete(Path03)

            'atualizações 
            Dim fil As FileInfo

            Dim q As Integer

            ' Commits a check-box edit still in progress so that GetRowCellValue sees the current
            ' Marcar value.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
            For q = 0 To GridView5.RowCount - 1
                Marcado = GridView5.GetRowCellValue(q, "Marcar")
                If Marcado = True Then
                    ' The remote folder is Licenca_DiretorioSite, a slash and the store code
                    ' passed through CDbl2. This is the same path the export uploads to.
                    UsarNET.DownloadFileFTP(Path03, Licenca_DiretorioSite & "/" & CDbl2(GridView5.GetRowCellValue(q, "Código Loja")), FTPcls.Dominio, FTPcls.Usuario, FTPcls.Senha, "*.txt", False, True, True, FTPcls.Porta)
                End If
                ' Progress counts rows done out of all rows. With 4 rows, the first row gives 25
                ' and the last gives 100.
                PbControl3.Position = (((q + 1) / GridView5.RowCount) * 100)
                FrmEvento()
            Next

            'atualizações 
            Dim DirInfo As DirectoryInfo
            DirInfo = New DirectoryInfo("C:\Ms\DraveDex\Dados\Cadastros\Recebidos\")

            ' Each name is sliced with Meio: (3,5) gives the store code, and (10,2), (12,2),
            ' (14,4) are joined with slashes into the date. A file is deleted only after its
            ' update succeeds, and files left behind are cleared by the next call's cleanup.
            For Each fil In DirInfo.GetFiles("LJ*.txt")
                Dim strSql As String
                strSql = "UPDATE [Lojas] SET [Ultima Atualização] = "
                If ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, strSql & crtData(Meio(fil.Name, 10, 2) & "/" & Meio(fil.Name, 12, 2) & "/" & Meio(fil.Name, 14, 4)) & " WHERE [Código loja] = " & crtNumero(Meio(fil.Name, 3, 5)), False, True, False) Then
                    If File.Exists(fil.FullName) Then
                        File.Delete(fil.FullName)
                    End If
                End If
            Next
            ValidaUltimaImportacao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            PbControl3.Position = 0
            Me.Cursor = Cursors.Default
            FrmEvento()
        End Try
    End Function
#End Region

#Region "Delete Temp"
    ''' <summary>
    ''' Deletes only files matching LJ*.txt in the given folder. If the folder is missing, GetFiles
    ''' throws, the message is shown and the result is False.
    ''' </summary>
    Private Function ArquivoDelete(ByVal Caminho As String) As Boolean
        ArquivoDelete = False
        Try
            Dim DirInfo As DirectoryInfo
            DirInfo = New DirectoryInfo(Caminho)

            Dim fil As FileInfo
            For Each fil In DirInfo.GetFiles("LJ*.txt")
                If File.Exists(fil.FullName) Then
                    File.Delete(fil.FullName)
                End If
            Next
            ArquivoDelete = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "Sair"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through FrmClose, the same path as the exit button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets AllowClose first, because the Closing handler cancels every close while it is False.
    ''' </summary>
    Private Sub FrmClose()
        Try
            AllowClose = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Exporta Cadastros"
    Private Sub btnMenuExportar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportar.ItemClick
        Try
            ExportaCadastro()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For each checked store, this copies the EnvioProdutos.mdb template and fills it with the
    ''' Copy* routines. It then zips the file, uploads the zip, records the send date and unchecks
    ''' the row. Any failing step returns False at once. Stores finished before that point keep
    ''' their upload and their unchecked row, so a second run only handles the rest.
    ''' </summary>
    Private Function ExportaCadastro() As Boolean
        Dim strData As String
        Dim FTPcls As ClassesDraveDex.FTP
        FTPcls = New ClassesDraveDex.FTP
        FTPcls.ParametroFTP()
        ExportaCadastro = False
        ' The time is captured once, so every store sent in this run gets the same Ultimo Envio
        ' value.
        strData = Now
        Try
            Dim Ctindex As Integer = 0
            Me.Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            PbControl3.Position = 0
            PbControl3.Visible = True
            FrmEvento()
            Dim Selecionado As Integer = 0
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
            ' Counts the checked rows first. If none are checked, the user is warned and the
            ' function returns True without doing anything.
            For Ctindex = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(Ctindex, "Marcar") = True Then
                    Selecionado = Selecionado + 1
                End If
            Next
            If Selecionado = 0 Then
                MsgBox("Selecione uma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                ExportaCadastro = True
                Exit Function
            End If
            Dim frmExportaSeleciona As FRM_Exporta_Cadastro_Produtos_Seleciona
            frmExportaSeleciona = New FRM_Exporta_Cadastro_Produtos_Seleciona
            ' With replication by mix, the user picks an export type, which is kept in
            ' tipoExportacao. Choosing Nenhum cancels and leaves the result False.
            If Config.Config_MultiLojas_Replicacao_Por_Mix = True Then
                frmExportaSeleciona.ShowDialog()
                tipoExportacao = frmExportaSeleciona.TipoExportacaoEscolhida
                If tipoExportacao = FRM_Exporta_Cadastro_Produtos_Seleciona.TipoExportacao.Nenhum Then
                    Exit Function
                End If
            End If
            Dim strPath As String
            Dim Data As String
            UsarNET.CaminhoImportaProduto()
            strPath = Config.PathSelleRioCadastrosCompartilhados
            Me.Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            PbControl3.Position = 0
            PbControl3.Visible = True
            FrmEvento()

            For Ctindex = 0 To GridView5.DataRowCount - 1
                ' This loop selects rows by the Marcar display text being "Checked", while the
                ' count above used the cell value.
                If GridView5.GetRowCellDisplayText(Ctindex, "Marcar") = "Checked" Then
                    ' Focusing the row shows the user which store is being processed.
                    GridView5.FocusedRowHandle = Ctindex
                    FrmEvento()
                    If Config.TemWEB = True Then
                        CopiaWS(Util.Conversoes.Converters.crtNumero(GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")))
                    End If

                    Data = "LJ" & Util.Conversoes.Converters.crtNumeroFixo(GridView5.GetRowCellDisplayText(Ctindex, "Código Loja"), 8, 0) & "Produtos"
                    ' Removes leftovers from a previous run. File.Copy below does not overwrite,
                    ' so an existing .mdb would make it throw.
                    If File.Exists(strPath & Data & ".zip") Then
                        File.Delete(strPath & Data & ".zip")
                    End If
                    If File.Exists(strPath & Data & ".mdb") Then
                        File.Delete(strPath & Data & ".mdb")
                    End If

                    ' If the template is missing, the export stops with a message. Stores already
                    ' processed stay sent.
                    If File.Exists("c:\ms\dravedex\Retaguarda\Dados\Cadastros\EnvioProdutos.mdb") Then
                        File.Copy("c:\ms\dravedex\Retaguarda\Dados\Cadastros\EnvioProdutos.mdb", strPath & Data & ".mdb")
                    Else
                        MsgBox("O arquivo c:\ms\dravedex\Retaguarda\Dados\Cadastros\EnvioProdutos.mdb não foi encontrado !", MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If

                    ' When the LinkedServer INI key is "1" (the default when it is absent), the
                    ' old linked server named after the .mdb is dropped. A new one is then
                    ' registered on the fresh copy and validated; if registering or validating
                    ' fails, the function returns False.
                    If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
                        ClassesDraveDex.BancoDados.Util.LinkedServer.linkedDelete(Data & ".mdb", Config.ConexaoDadosLocal, False)
                        If ClassesDraveDex.BancoDados.Util.LinkedServer.linkedMdbInsert(Config.ConexaoDadosLocal, Data & ".mdb", strPath & Data & ".mdb") = False Then
                            Return False
                        End If
                        If ClassesDraveDex.BancoDados.Util.LinkedServer.linkedValida(Config.ServidorDados, Config.ConexaoDadosLocal) = False Then
                            Return False
                        End If
                    End If

                    'atualizacao
                    Dim sqlUpdate = "UPDATE ESTOQUE"
                    ' Changes semicolons to commas in both touch button color columns of the whole
                    ' ESTOQUE table. This runs once per store, and its result is not checked.
                    sqlUpdate += " SET [BOTAO TOUCH COR 1] = REPLACE([BOTAO TOUCH COR 1],';', ','),"
                    sqlUpdate += " [BOTAO TOUCH COR 2] = REPLACE([BOTAO TOUCH COR 2],';', ',')"
                    ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sqlUpdate, False, True, False)

                    ' Each Copy* step gets the .mdb name and the store code as displayed in the
                    ' grid, and they run in this fixed order. The first one that fails returns
                    ' False, leaving this store's .mdb on disk and nothing uploaded for it.
                    If CopyProduto(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    If CopyComposicao(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    If CopyEspecial(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    If CopySubgrupo(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    If CopyModoPreparo(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If


                    If CopyUnidade(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If
                    If CopyCombos(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    If CopyEstoqueFornecedores(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    'estoque pis
                    If CopyEstoquePIS(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    'estoque cofins
                    If CopyEstoqueCOFINS(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    'estoque ipi
                    If CopyEstoqueIPI(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    'PRODUTO HAPPY HOUR
                    If CopyProdutoHappyHour(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    If CopyFidelidade(Data & ".mdb", GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")) = False Then
                        Return False
                    End If

                    ' The linked server is removed after filling and before zipping, so the same
                    ' name can be registered again for the next store.
                    If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
                        ClassesDraveDex.BancoDados.Util.LinkedServer.linkedDelete(Data & ".mdb", Config.ConexaoDadosLocal, False)
                    End If

                    ' Zips the .mdb with ConfigSenhaZip into a .zip of the same base name. If this
                    ' fails, the export stops with a message.
                    If ZipHelper.MetodoAntigoZipaArquivo(strPath, Data & ".zip", strPath, Data & ".mdb", ConfigSenhaZip, AxActiveZip1) = False Then
                        MsgBox("Erro ao compactar os dados !", MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If

                    'apaga
                    If File.Exists(strPath & Data & ".mdb") Then
                        File.Delete(strPath & Data & ".mdb")
                    End If


                    lblAguarde.Text = "Enviando arquivo da Loja " & GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")
                    FrmEvento()
                    ' A failed upload stops the export. The send date is then not recorded and the
                    ' row stays checked.
                    If UsarNET.UploadArquivoFTP(FTPcls.Dominio, FTPcls.Usuario, FTPcls.Senha, Licenca_DiretorioSite & "/" & CDbl2(GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")), strPath & Data & ".zip", False, FTPcls.Porta) = False Then
                        MsgBox("Erro ao copiar para o site !", MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If

                    ' The send date is written only after a successful upload. The row is then
                    ' unchecked and its Ultimo Envio cell is set to the date part, so the grid
                    ' matches the table without a reload.
                    If ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Lojas] SET [Ultimo Envio] = " & crtdtHora(strData) & " WHERE [Código loja] = " & crtNumero(GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")), Config.TemWEB, True, False) = False Then
                        Return False
                    End If
                    GridView5.SetRowCellValue(Ctindex, "Marcar", False)
                    GridView5.SetRowCellValue(Ctindex, "Ultimo Envio", CDate(strData).Date)

                    ' Mix alignment runs after the send. If it fails, the user is warned and the
                    ' loop still goes on to the next store.
                    If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Replicacao_Por_Mix Then
                        If (ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "EXECUTE [MIX_MODELO_LOJA_Alinhar] @COD_LOJA = " & crtNumero(GridView5.GetRowCellDisplayText(Ctindex, "Código Loja")), Config.TemWEB, True, False)) = False Then
                            MsgBox("Falha no alinhamento do Mix da Loja!", MsgBoxStyle.Critical, Config.paf_nome)
                        End If
                    End If

                    ' Progress uses the index before adding one. With 4 rows, the first gives 0
                    ' and the last gives 75; the Finally block then resets it to 0.
                    PbControl3.Position = ((Ctindex / GridView5.DataRowCount) * 100)
                    FrmEvento()

                End If
            Next

            PbControl3.Position = 0
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            ' The message is singular only when exactly one store was selected.
            If Selecionado = 1 Then
                MsgBox("Arquivo exportado com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            Else
                MsgBox("Arquivos exportados com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            End If
            ExportaCadastro = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Restores progress, label and cursor on every exit, including the early Exit Function
            ' and Return paths.
            PbControl3.Position = 0
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function


#End Region

#Region "Menu Principal"
    ''' <summary>
    ''' Sets Marcar on every data row. The menu is only enabled with the multi-store license.
    ''' </summary>
    Private Sub btnMenuMarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodos.ItemClick
        Try
            For Ctindex As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Ctindex, "Marcar", True)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuDesmarcaTodas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcaTodas.ItemClick
        Try
            For Ctindex As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Ctindex, "Marcar", False)
            Next
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Dataset"

    ''' <summary>
    ''' Cancels every close unless AllowClose is True, which FrmClose and a failed load set. Closing
    ''' the form any other way is therefore blocked.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Produtos_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            If AllowClose Then
                e.Cancel = False
                Exit Sub
            End If
            e.Cancel = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Tipo 1 gives a Decimal column, 2 String, 3 DateTime and 4 Boolean. Any other value leaves
    ''' the DataColumn's default type, String. A duplicate name makes Add throw, which shows the
    ''' message and returns False.
    ''' </summary>
    Private Function ColunaDataset(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        ColunaDataset = False
        Try
            Dim column2 As New DataColumn
            column2.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    column2.DataType = Type.GetType("System.Decimal")
                Case 2
                    column2.DataType = Type.GetType("System.String")
                Case 3
                    column2.DataType = Type.GetType("System.DateTime")
                Case 4
                    column2.DataType = Type.GetType("System.Boolean")
            End Select
            Datatable1.Columns.Add(column2)
            ColunaDataset = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one row to ds.Tables(0) through the ItemDataRow field. The table must already have all
    ''' five named columns, otherwise the Item assignments throw and the result is False.
    ''' </summary>
    Private Function ItemDataset(ByVal Codigo As Decimal, ByVal Loja As String, ByVal Marcado As Boolean, ByVal Cidade As String, ByVal Estado As String) As Boolean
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

#End Region

End Class
