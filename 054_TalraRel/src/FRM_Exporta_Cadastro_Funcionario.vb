' Exports the employee registry of the selected stores as zipped Access files uploaded over FTP.
' The grid lists stores with a Marcar check column. With a multi-store license the rows come from
' the database; otherwise there is one in-memory row for the configured store. Export walks the
' checked rows in order. For each store it optionally runs a copy step when web is enabled, fills
' a copy of a template Access file from the SQL Server tables for employees, accesses and store
' users, then zips, uploads and unchecks the row. The Closing handler cancels any close unless
' AllowCloseFRM was set first.
Imports TalraRel.FuncoesDados
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Util

Public Class FRM_Exporta_Cadastro_Funcionario
    ''' <summary>
    ''' Gate read by the Closing handler. Code that closes the form must set it to True before
    ''' calling Close, or the close is cancelled.
    ''' </summary>
    Dim AllowCloseFRM As Boolean
    ''' <summary>
    ''' Shared helper used by ExportaFuncionario for the folder check on the output path and for the
    ''' FTP upload of each zip.
    ''' </summary>
    Dim UsarFuncoesInternet As New ClassesInternet
    ''' <summary>
    ''' Form-level dataset and table. They are built by CarregaGradeLoja in single-store mode and
    ''' then filled by ItemDataset, so ItemDataset only works after that build.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable
    ''' <summary>
    ''' Scratch row reused by ItemDataset. It only holds the row between NewRow and Rows.Add.
    ''' </summary>
    Dim ItemDataRow As DataRow

    ''' <summary>
    ''' If PageLoadFRM reports failure, the flag is set before Close so that the Closing handler
    ''' lets this close go through.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoadFRM() Then
                AllowCloseFRM = True
                Me.Close()
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form. It returns True only when the store grid loaded. A thrown exception
    ''' leaves the initial False in place, so the Load handler also closes the form in that case.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        Try
            '-------------------------------------------
            'INFORMACOES DO ERRO
            '-------------------------------------------
            ClasseFuncoesGerais.FormularioProgramaErro = "Exportacao Cadastro Funcionario"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            Cursor = Cursors.WaitCursor
            ' Resets the progress bar so that a fresh form starts empty.
            PbControl3.Position = 0
            If CarregaGradeLoja() Then
                PageLoadFRM = True
            Else
                PageLoadFRM = False
                Exit Function
            End If

            'SE NAO TIVER NA LICENCA MULTILOJAS, ELE BLOQUEIA A MARCACAO DE TODAS LOJAS
            If Not Licenca_Multilojas Then
                ' Without the multi-store license, the grid holds only the configured store's
                ' single row, so the mark-all and unmark-all menu items are disabled.
                Call BloqueiaMenu(btnMenuMarcarTodos)
                Call BloqueiaMenu(btnMenuDesmarcaTodas)


                Me.Text = ":: Exporta Cadastro de Funcionários para Loja ::"
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Fills GridControlLojas and returns True on success. On an exception the error is shown and
    ''' logged, and False is returned.
    ''' </summary>
    Private Function CarregaGradeLoja() As Boolean
        CarregaGradeLoja = False

        Try
            Dim StrSQLlojas As String

            'MULTILOJAS
            If Licenca_Multilojas Then
                ' Lists only stores linked to the current user in loja_usuario. The count is
                ' capped by Top with the licensed store quantity and ordered by store code. For
                ' example, a quantity of 3 with five linked stores shows the three lowest codes.
                StrSQLlojas = " SELECT DISTINCT Top " & Licenca_Multilojas_QTDE & " Lojas.[Código Loja], Lojas.[Nome Loja], Lojas.Marcar, Lojas.Cidade, Lojas.Estado, Lojas.Telefone, Lojas.DDD, Lojas.[Ultima Atualização], Lojas.[Ultimo Envio],  loja_usuario.usuario " & _
                                "fROM Lojas INNER JOIN loja_usuario ON Lojas.[Código Loja] = loja_usuario.loja " & _
                                "WHERE loja_usuario.usuario = " & ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo & _
                                " ORDER BY Lojas.[Código Loja]"

                ' CarregaGridTotalLocal binds the query result to the grid. Its failure becomes
                ' this method's False.
                If CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControlLojas, StrSQLlojas, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                    CarregaGradeLoja = True
                Else
                    CarregaGradeLoja = False
                    Exit Function
                End If

            Else
                'CONTRUCAO DO DATASET DE LOJA
                ds = New DataSet
                ' Builds the single-store table by hand. The column names must match the ones
                ' ItemDataset writes and the ones ExportaFuncionario reads from the grid ("Código
                ' Loja", "Marcar").
                dt = New DataTable

                'LIMPA OS REGISTROS
                ds.Tables.Clear()
                dt.TableName = "Loja"
                ' The type codes follow ColunaDataset: 1 is Decimal, 2 is String and 4 is Boolean.
                ' So the store code is numeric and Marcar is a check box.
                ColunaDataset(dt, "Código Loja", 1)
                ColunaDataset(dt, "Nome Loja", 2)
                ColunaDataset(dt, "Cidade", 2)
                ColunaDataset(dt, "Estado", 2)
                ColunaDataset(dt, "Marcar", 4)
                ds.Tables.Add(dt)

                ' Adds the configured store as the only row, with Marcar set to True. Export can
                ' therefore start at once without the user ticking anything.
                ItemDataset(ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia, True, Config.ConfigCidade, Config.ConfigEstado)

                'CARREGA A GRID COM OS DADOS DA DATASET
                GridControlLojas.DataSource = ds.Tables(0)
                CarregaGradeLoja = True
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Appends one store row to the first table of the form-level dataset. On failure it shows the
    ''' message and returns False. Callers must have built ds and its columns first, or the NewRow
    ''' call throws.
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
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds a column named Coluna to Datatable1. Tipo selects the type: 1 Decimal, 2 String, 3
    ''' DateTime, 4 Boolean. Any other value leaves the DataColumn default type, which is String.
    ''' </summary>
    Private Function ColunaDataset(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        ColunaDataset = False

        Try
            Dim ColunaLojaAcessos As DataColumn

            'CODIGO, NOME LOJA E HABILITADO
            ColunaLojaAcessos = New DataColumn()
            With ColunaLojaAcessos
                .ColumnName = Coluna

                Select Case Tipo
                    Case 1
                        .DataType = Type.GetType("System.Decimal")
                    Case 2
                        .DataType = Type.GetType("System.String")
                    Case 3
                        .DataType = Type.GetType("System.DateTime")
                    Case 4
                        .DataType = Type.GetType("System.Boolean")
                End Select
            End With
            Datatable1.Columns.Add(ColunaLojaAcessos)

            ColunaDataset = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form through CloseFRM, which sets the close flag first.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    CloseFRM()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The single close path used by Escape and the Fim button. It sets AllowCloseFRM so that the
    ''' Closing handler does not cancel.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            AllowCloseFRM = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Exports each checked store in grid order and returns True only if every checked store
    ''' finished. Any failed step exits at once: the remaining rows are skipped, the summary message
    ''' is not shown, and Finally resets the progress bar, label and cursor. Stores already uploaded
    ''' have been unchecked by then, so running it again processes only the rest.
    ''' </summary>
    Private Function ExportaFuncionario() As Boolean
        Dim UsarFTP As New ClassesMisterChefNet.FTP
        'SETA OS PARAMETROS DO FTP
        UsarFTP.ParametroFTP()

        ExportaFuncionario = False
        Try
            Dim StrPasta As String
            ' Every generated .mdb and .zip is written to this folder. The Copia*MDB methods also
            ' open their target file from this same configured path.
            StrPasta = ClassesMisterChefNet.Configuracoes.Config.PathMisterChefCadastrosCompartilhados
            UsarFuncoesInternet.VerificaCaminho(StrPasta)

            Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True

            PbControl3.Position = 0
            PbControl3.Visible = True

            ' Lets the form repaint, so the wait label and progress bar appear before the long
            ' work starts.
            Application.DoEvents()

            Dim TotaCheck As Integer = 0

            Dim NomeArquivo As String
            Dim IntCheck As Integer
            Dim i As Integer

            TotaCheck = 0

            ' Commits a pending edit in the grid, such as a check box just clicked. Without it,
            ' the latest click could be missing from the Marcar values read below.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()

            ' The first pass counts the checked rows. The count only decides the final message:
            ' none, one or several.
            For IntCheck = 0 To GridView5.DataRowCount - 1
                If (GridView5.GetRowCellValue(IntCheck, "Marcar") = False) Then
                Else
                    TotaCheck = TotaCheck + 1
                End If
            Next IntCheck

            For i = 0 To GridView5.DataRowCount - 1

                'SE ESTIVER MARCADA
                If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then

                    'MOVE O FOCO DO GRID PARA O CHECK DA LOJA
                    GridView5.FocusedRowHandle = i

                    'DISPARA O EVENTO DO FORMULARIO
                    FuncoesDados.FrmEvento()

                    'CONFIGSERVER
                    If Config.TemWEB Then
                        'COPIA OS DADOS DO TERMINAL LOCAL PARA O WEBSERVICE
                        If Not CopiaWS(Util.Conversoes.Converters.crtNumero(GridView5.GetRowCellDisplayText(i, "Código Loja"))) Then
                            Exit Function
                        End If
                    End If

                    '--------------------------------------------------------------------------------
                    'EXPORTA O ARQUIVO FUNCIONARIOS.MDB DA LOJA ESPECIFICA 
                    '--------------------------------------------------------------------------------
                    'CONFIGSERVER
                    NomeArquivo = "LJ" & Util.Conversoes.Converters.Formata_Numero_Fixo(GridView5.GetRowCellDisplayText(i, "Código Loja"), 8, 0) & "Funcionarios"

                    ' Removes leftovers from an earlier run. The template copy below would throw
                    ' if the .mdb already existed, and the zip step then starts from a fresh
                    ' archive.
                    If System.IO.File.Exists(StrPasta & NomeArquivo & ".zip") Then
                        System.IO.File.Delete(StrPasta & NomeArquivo & ".zip")
                    End If

                    If System.IO.File.Exists(StrPasta & NomeArquivo & ".mdb") Then
                        System.IO.File.Delete(StrPasta & NomeArquivo & ".mdb")
                    End If

                    ' Each store gets a new copy of a fixed template database. If the template is
                    ' missing, the export stops with a message.
                    If System.IO.File.Exists("c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioFuncionarios.mdb") Then
                        System.IO.File.Copy("c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioFuncionarios.mdb", StrPasta & NomeArquivo & ".mdb")
                    Else
                        MontaMsgBox("Arquivo base nao encontrado !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If

                    'ATUALIZANDO O LINK DO SERVIDOR
                    Try
                        ' The INI key "Rede MDB"/"Novo" defaults to "1". Only when it reads "0"
                        ' are the linked-server steps run. Any stale link with this file name is
                        ' dropped first, and errors from that are ignored because the link may not
                        ' exist.
                        If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                            ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedDelete(NomeArquivo & ".mdb", ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, False)
                        End If
                    Catch exdel As Exception

                    End Try

                    If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                        ' Registers the new .mdb as a linked server on the MDB connection. If that
                        ' fails, the export stops.
                        If Not ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedMdbInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, NomeArquivo & ".mdb", StrPasta & NomeArquivo & ".mdb") Then
                            MontaMsgBox("Erro ao fazer o link do arquivo.mdb com o SQL!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                            Exit Function
                        End If
                    End If

                    If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                        ' Checks the link against the data server. A failed check ends the export
                        ' with False and no message from this method.
                        If Not ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida(ClassesMisterChefNet.Configuracoes.Config.ServidorDados, ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB) Then
                            ExportaFuncionario = False
                            Exit Function
                        End If
                    End If

                    '-------------------------------------------------------------------------
                    'EXPORTANDO FUNCIONARIOS
                    '-------------------------------------------------------------------------
                    If Not CopiaFuncionarioMDB(NomeArquivo & ".mdb", GridView5.GetRowCellDisplayText(i, "Código Loja")) Then
                        ExportaFuncionario = False
                        Exit Function
                    End If

                    '-------------------------------------------------------------------------
                    'EXPORTANDO ACESSOS
                    '-------------------------------------------------------------------------
                    If Not CopiaAcessoMDB(NomeArquivo & ".mdb", GridView5.GetRowCellDisplayText(i, "Código Loja")) Then
                        ExportaFuncionario = False
                        Exit Function
                    End If

                    '-------------------------------------------------------------------------
                    'EXPORTANDO LOJA USUARIO
                    '-------------------------------------------------------------------------
                    If Not CopiaLojaUsuarioMDB(NomeArquivo & ".mdb", GridView5.GetRowCellDisplayText(i, "Código Loja")) Then
                        ExportaFuncionario = False
                        Exit Function
                    End If

                    'REMOVENDO O LINK DO SERVIDOR
                    Try
                        ' Drops the link once the copies have finished, so the .mdb can be zipped
                        ' and deleted. Errors here are ignored.
                        If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                            ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedDelete(NomeArquivo & ".mdb", ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, False)
                        End If

                    Catch exdel2 As Exception
                    End Try

                    ' Zips the .mdb with the configured zip password into the same folder, using
                    ' the ActiveX zip control on the form.
                    If Not ZipHelper.MetodoAntigoZipaArquivo(StrPasta, NomeArquivo & ".zip", StrPasta, NomeArquivo & ".mdb", CStr(ConfigSenhaZip), AxActiveZip1) Then
                        MontaMsgBox("Erro ao compactar o arquivo.mdb !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If


                    'DELETA O ARQUIVO TEMPORARIO
                    If System.IO.File.Exists(StrPasta & NomeArquivo & ".mdb") Then
                        System.IO.File.Delete(StrPasta & NomeArquivo & ".mdb")
                    End If


                    'CONFIGSERVER
                    If UsarFuncoesInternet.UploadArquivoFTP(UsarFTP.Dominio, UsarFTP.Usuario, UsarFTP.Senha, Licenca_DiretorioSite & "/" & Util.Conversoes.Converters.CDblMister(GridView5.GetRowCellDisplayText(i, "Código Loja")) & "/Funcionarios", StrPasta & NomeArquivo & ".zip", False, UsarFTP.Porta) Then
                        GridView5.SetRowCellValue(i, "Marcar", False)
                    Else
                        MontaMsgBox("Erro ao copiar para o site !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
            Next i

            lblAguarde.Visible = False
            Cursor = Cursors.Default

            ' Reached only when every checked store succeeded. With zero checked rows the loop did
            ' nothing, so the user is asked to select a store.
            If TotaCheck = 0 Then
                MontaMsgBox("Selecione uma loja !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            ElseIf TotaCheck = 1 Then
                MontaMsgBox("Arquivo exportado com sucesso !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Else
                MontaMsgBox("Arquivos exportados com sucesso !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If

            ExportaFuncionario = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            PbControl3.Position = 0

            lblAguarde.Visible = False

            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Cancels the close unless AllowCloseFRM was set by one of this form's own close paths.
    ''' </summary>
    Private Sub FRM_Exporta_Cadastro_Clientes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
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
    ''' Copies one store's Funcionários rows from SQL Server into the table of the same name in
    ''' Arquivo. It returns True when all rows are written. Any exception is shown and logged and
    ''' gives False. Finally closes the reader and both connections and resets the progress bar.
    ''' </summary>
    Private Function CopiaFuncionarioMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean

        CopiaFuncionarioMDB = False
        Dim ConexaoDD As SqlClient.SqlConnection = Nothing
        Dim LeSqlSRV As SqlClient.SqlDataReader = Nothing
        Dim OleConnection As OleDbConnection = Nothing
        Try
            '------------------ 
            'INDICADOR DE PROGRESSO 
            '------------------ 
            Dim TotaRegistro As Integer
            Dim IntSqlFunc As Integer
            Dim IntPbControl3 As Integer 'PROGRESSO DA BARRA
            Dim StrsqlFunc As String
            PbControl3.Position = 0 'BARRA DE PROGRESSSO
            ' CDbl then CStr shows the store code in plain numeric form in the wait label.
            lblAguarde.Text = "Copiando Funcionários Loja " & CStr(CDbl(Loja))
            Application.DoEvents()


            'CONFIGSERVER
            Dim StrCampos As String = ComCLS.PreparaCamposInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, "Funcionários", False, False)
            'CONFIGSERVER
            ConexaoDD = New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)

            'CONFIGSERVER
            ConexaoDD.Open()

            '----------------------------
            '--- LE TABELA NO SERVIDOR ---
            '----------------------------
            '--- MONTA O COMANDO PARA LER O SERVIDOR ---
            Dim CmdSqlSRV As New SqlClient.SqlCommand("SELECT " & StrCampos & " FROM [Funcionários] WHERE Loja = " & Loja & " ORDER BY [Código Funcionário]", ConexaoDD)
            ' Rows are streamed through this reader. The dataset loaded below serves only to count
            ' rows for the progress bar.
            LeSqlSRV = CmdSqlSRV.ExecuteReader()

            Dim OleCommand As OleDbCommand
            Dim sqlInsert As String
            OleConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ClassesMisterChefNet.Configuracoes.Config.PathMisterChefCadastrosCompartilhados & Arquivo & ";Persist Security Info=False")

            'LE DADOS PARA GRAVAR NA DATAGRID 
            Dim ds As New DataSet
            'CONFIGSERVER
            ds = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT * FROM [Funcionários] WHERE Loja = " & Loja & " ORDER BY [Código Funcionário]", False, True)
            ' The total is the row count of a second query with the same WHERE clause.
            TotaRegistro = ds.Tables(0).Rows.Count

            IntSqlFunc = 0

            Do While LeSqlSRV.Read
                '----------------------------------
                'MONTA OS DADOS PARA INSERIR NO ARQUIVO 
                '----------------------------------
                For IntSqlFunc = 0 To LeSqlSRV.FieldCount - 1
                    ' Each value is turned into SQL text by its runtime type. Booleans, strings,
                    ' dates and numbers go through their converters, and DBNull becomes NULL. A
                    ' Guid reports TypeCode.Object, so it is parsed and quoted. Any other type
                    ' shows a box with its type code and is written as NULL.
                    Select Case Type.GetTypeCode(LeSqlSRV(IntSqlFunc).GetType())
                        Case System.TypeCode.Boolean
                            StrsqlFunc = StrsqlFunc & CStr(crtBooleano(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.String, System.TypeCode.Char
                            StrsqlFunc = StrsqlFunc & Util.Texto.banco(CStr(LeSqlSRV(IntSqlFunc)), 3, False) & ", "

                        Case System.TypeCode.DateTime
                            StrsqlFunc = StrsqlFunc & Util.Conversoes.Converters.crtOptionalData(CStr(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.Int16, System.TypeCode.Int32, System.TypeCode.Int64, System.TypeCode.Double, System.TypeCode.Decimal
                            StrsqlFunc = StrsqlFunc & FuncoesDados.crtNumero(CStr(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.DBNull
                            StrsqlFunc = StrsqlFunc & "NULL, "

                        Case System.TypeCode.Object
                            StrsqlFunc = StrsqlFunc & Util.Texto.banco(Guid.Parse(LeSqlSRV.Item(IntSqlFunc).ToString).ToString, 0, False) & ", "

                        Case Else
                            MsgBox("Campo Else: " & CStr(Type.GetTypeCode(LeSqlSRV(IntSqlFunc).GetType())))
                            StrsqlFunc = StrsqlFunc & "NULL, "
                    End Select
                Next

                '------------------ 
                'INDICADOR DE PROGRESSO 
                '------------------ 
                IntPbControl3 = IntPbControl3 + 1

                '----------------------------------
                'MONTA O COMANDO DO INSERT 
                '----------------------------------
                sqlInsert = "INSERT INTO [Funcionários] (" & StrCampos & ") VALUES (" & Mid(StrsqlFunc, 1, StrsqlFunc.Length - 2) & ")"
                OleCommand = New OleDbCommand(sqlInsert, OleConnection)

                '----------------------------------
                'EXECUTA O INSERT 
                '----------------------------------
                If OleCommand.Connection.State = ConnectionState.Closed Then
                    ' The Access connection is opened for each row and closed again after the
                    ' insert below, so each INSERT runs on a fresh open.
                    OleCommand.Connection.Open()
                End If
                ' The INSERT is run through ExecuteReader and the reader is closed at once.
                ' Nothing is read from it.
                Dim oleReader As OleDbDataReader = OleCommand.ExecuteReader(CommandBehavior.KeyInfo)
                oleReader.Close()
                oleReader = Nothing

                '--------------------------------------------------
                'FINALIZA A VARIAVEL 
                '--------------------------------------------------
                StrsqlFunc = FuncoesDados.Nullo

                OleCommand.Dispose()
                If OleConnection.State = ConnectionState.Open Then
                    OleConnection.Close()
                End If

                Try
                    ' Percent done, such as 3 rows of 12 giving 25. If the count is zero the
                    ' division gives infinity and CInt throws, and this inner Try absorbs it.
                    PbControl3.Position = CInt((IntPbControl3 / TotaRegistro) * 100)
                    System.Windows.Forms.Application.DoEvents()
                Catch exPB1 As Exception
                End Try
            Loop
            Try
                ConexaoDD.Close()
            Catch ex2 As Exception
            End Try

            CopiaFuncionarioMDB = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Try
                If LeSqlSRV IsNot Nothing Then LeSqlSRV.Close()
                If OleConnection IsNot Nothing Then OleConnection.Close()
                If ConexaoDD IsNot Nothing Then ConexaoDD.Close()
            Catch exFecha As Exception
            End Try
            PbControl3.Position = 0
            System.Windows.Forms.Application.DoEvents()

        End Try

    End Function

    ''' <summary>
    ''' Same flow as CopiaFuncionarioMDB for the Funcionários Acesso table, with the column list
    ''' taken from the Access copy. Strings go through crtTexto here instead of Util.Texto.banco.
    ''' </summary>
    Private Function CopiaAcessoMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean
        CopiaAcessoMDB = False
        Dim ConexaoDD As SqlClient.SqlConnection = Nothing
        Dim LeSqlSRV As SqlClient.SqlDataReader = Nothing
        Dim OleConnection As OleDbConnection = Nothing
        Try
            '------------------ 
            'INDICADOR DE PROGRESSO 
            '------------------ 
            Dim TotaRegistro As Integer
            Dim IntSqlFunc As Integer
            Dim IntPbControl3 As Integer 'PROGRESSO DA BARRA
            Dim StrsqlFunc As String
            PbControl3.Position = 0 'BARRA DE PROGRESSSO
            lblAguarde.Text = "Copiando Acessos Loja " & CStr(CDbl(Loja))
            Application.DoEvents()

            'CONFIGSERVER
            Dim StrCampos As String = ComCLS.PreparaCamposInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, "Funcionários Acesso", False, False)
            'CONFIGSERVER
            ConexaoDD = New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)

            'CONFIGSERVER
            ConexaoDD.Open()

            '----------------------------
            '--- LE TABELA NO SERVIDOR ---
            '----------------------------
            '--- MONTA O COMANDO PARA LER O SERVIDOR ---
            Dim CmdSqlSRV As New SqlClient.SqlCommand("SELECT " & StrCampos & " FROM [Funcionários Acesso] WHERE Loja = " & Loja, ConexaoDD)
            LeSqlSRV = CmdSqlSRV.ExecuteReader()


            Dim OleCommand As OleDbCommand
            Dim sqlInsert As String
            OleConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ClassesMisterChefNet.Configuracoes.Config.PathMisterChefCadastrosCompartilhados & Arquivo & ";Persist Security Info=False")

            'LE DADOS PARA GRAVAR NA DATAGRID 
            Dim ds As New DataSet
            'CONFIGSERVER
            ds = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Código Funcionário], [Loja] FROM [Funcionários Acesso] WHERE Loja = " & Loja & " GROUP BY [Código Funcionário], [Loja] ORDER BY [Código Funcionário]", False, True)
            TotaRegistro = ds.Tables(0).Rows.Count

            IntSqlFunc = 0

            Do While LeSqlSRV.Read
                '----------------------------------
                'MONTA OS DADOS PARA INSERIR NO ARQUIVO 
                '----------------------------------
                For IntSqlFunc = 0 To LeSqlSRV.FieldCount - 1
                    Select Case Type.GetTypeCode(LeSqlSRV(IntSqlFunc).GetType())
                        Case System.TypeCode.Boolean
                            StrsqlFunc = StrsqlFunc & CStr(crtBooleano(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.String, System.TypeCode.Char
                            StrsqlFunc = StrsqlFunc & crtTexto(CStr(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.DateTime
                            StrsqlFunc = StrsqlFunc & Util.Conversoes.Converters.crtOptionalData(CStr(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.Int16, System.TypeCode.Int32, System.TypeCode.Int64, System.TypeCode.Double, System.TypeCode.Decimal
                            StrsqlFunc = StrsqlFunc & crtNumero(CStr(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.DBNull
                            StrsqlFunc = StrsqlFunc & "NULL, "

                        Case System.TypeCode.Object
                            Dim retGuid As Guid
                            ' A Guid field reports TypeCode.Object. It is parsed and written as
                            ' quoted text.
                            retGuid = Guid.Parse(LeSqlSRV.Item(IntSqlFunc).ToString)
                            StrsqlFunc = StrsqlFunc & Util.Texto.banco(retGuid.ToString, 0, False) & ", "

                        Case Else
                            MsgBox("Campo Else: " & CStr(Type.GetTypeCode(LeSqlSRV(IntSqlFunc).GetType())))
                            StrsqlFunc = StrsqlFunc & "NULL, "
                    End Select
                Next

                '------------------ 
                'INDICADOR DE PROGRESSO 
                '------------------ 
                IntPbControl3 = IntPbControl3 + 1

                '----------------------------------
                'MONTA O COMANDO DO INSERT 
                '----------------------------------
                sqlInsert = "INSERT INTO [Funcionários Acesso] (" & StrCampos & ") VALUES (" & Mid(StrsqlFunc, 1, StrsqlFunc.Length - 2) & ")"
                OleCommand = New OleDbCommand(sqlInsert, OleConnection)

                '----------------------------------
                'EXECUTA O INSERT 
                '----------------------------------
                If OleCommand.Connection.State = ConnectionState.Closed Then
                    OleCommand.Connection.Open()
                End If
                Dim oleReader As OleDbDataReader = OleCommand.ExecuteReader(CommandBehavior.KeyInfo)
                oleReader.Close()
                oleReader = Nothing

                '--------------------------------------------------
                'FINALIZA A VARIAVEL 
                '--------------------------------------------------
                StrsqlFunc = FuncoesDados.Nullo

                OleCommand.Dispose()
                If OleConnection.State = ConnectionState.Open Then
                    OleConnection.Close()
                End If

                Try
                    ' A zero total makes the division infinite, and the resulting CInt exception
                    ' is absorbed here. The repaint then runs in its own Try.
                    PbControl3.Position = CInt((IntPbControl3 / TotaRegistro) * 100)
                Catch exPB1 As Exception

                End Try

                Try
                    System.Windows.Forms.Application.DoEvents()
                Catch ex2 As Exception
                End Try
            Loop
            Try
                ConexaoDD.Close()
            Catch ex2 As Exception
            End Try

            CopiaAcessoMDB = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Try
                If LeSqlSRV IsNot Nothing Then LeSqlSRV.Close()
                If OleConnection IsNot Nothing Then OleConnection.Close()
                If ConexaoDD IsNot Nothing Then ConexaoDD.Close()
            Catch exFecha As Exception
            End Try
            PbControl3.Position = 0
            System.Windows.Forms.Application.DoEvents()
        End Try
    End Function

    ''' <summary>
    ''' Copies the store's loja_usuario rows into the Access file. It uses a fixed two-column list
    ''' rather than one read from the Access table, so the SELECT and INSERT column order is set
    ''' here.
    ''' </summary>
    Private Function CopiaLojaUsuarioMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean
        CopiaLojaUsuarioMDB = False
        Dim ConexaoDD As SqlClient.SqlConnection = Nothing
        Dim LeSqlSRV As SqlClient.SqlDataReader = Nothing
        Dim OleConnection As OleDbConnection = Nothing
        Try
            '------------------ 
            'INDICADOR DE PROGRESSO 
            '------------------ 
            Dim TotaRegistro As Integer
            Dim IntSqlFunc As Integer
            Dim IntPbControl3 As Integer 'PROGRESSO DA BARRA
            Dim StrsqlFunc As String
            PbControl3.Position = 0 'BARRA DE PROGRESSSO
            lblAguarde.Text = "Copiando Acessos Usuários Por Loja - Loja " & CStr(CDbl(Loja))
            Application.DoEvents()

            'CONFIGSERVER
            Dim StrCampos As String = "[loja], [usuario]"
            'CONFIGSERVER
            ConexaoDD = New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)

            'CONFIGSERVER
            ConexaoDD.Open()

            '----------------------------
            '--- LE TABELA NO SERVIDOR ---
            '----------------------------
            '--- MONTA O COMANDO PARA LER O SERVIDOR ---
            Dim CmdSqlSRV As New SqlClient.SqlCommand("SELECT " & StrCampos & " FROM [loja_usuario] WHERE Loja = " & Loja, ConexaoDD)
            LeSqlSRV = CmdSqlSRV.ExecuteReader()


            Dim OleCommand As OleDbCommand
            Dim sqlInsert As String
            OleConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ClassesMisterChefNet.Configuracoes.Config.PathMisterChefCadastrosCompartilhados & Arquivo & ";Persist Security Info=False")

            'LE DADOS PARA GRAVAR NA DATAGRID 
            Dim ds As New DataSet
            'CONFIGSERVER
            ds = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT DISTINCT " & StrCampos & " FROM [loja_usuario] WHERE Loja = " & Loja & " ORDER BY [loja], [usuario]", False, True)
            TotaRegistro = ds.Tables(0).Rows.Count

            IntSqlFunc = 0

            Do While LeSqlSRV.Read
                '----------------------------------
                'MONTA OS DADOS PARA INSERIR NO ARQUIVO 
                '----------------------------------
                For IntSqlFunc = 0 To LeSqlSRV.FieldCount - 1
                    Select Case Type.GetTypeCode(LeSqlSRV(IntSqlFunc).GetType())
                        Case System.TypeCode.Boolean
                            StrsqlFunc = StrsqlFunc & CStr(crtBooleano(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.String, System.TypeCode.Char
                            StrsqlFunc = StrsqlFunc & crtTexto(CStr(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.DateTime
                            StrsqlFunc = StrsqlFunc & Util.Conversoes.Converters.crtOptionalData(CStr(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.Int16, System.TypeCode.Int32, System.TypeCode.Int64, System.TypeCode.Double, System.TypeCode.Decimal
                            StrsqlFunc = StrsqlFunc & crtNumero(CStr(LeSqlSRV(IntSqlFunc))) & ", "

                        Case System.TypeCode.DBNull
                            StrsqlFunc = StrsqlFunc & "NULL, "

                        Case System.TypeCode.Object
                            StrsqlFunc = StrsqlFunc & Util.Texto.banco(Guid.Parse(LeSqlSRV.Item(IntSqlFunc).ToString).ToString, 0, False) & ", "

                        Case Else
                            MsgBox("Campo Else: " & CStr(Type.GetTypeCode(LeSqlSRV(IntSqlFunc).GetType())))
                            StrsqlFunc = StrsqlFunc & "NULL, "
                    End Select
                Next

                '------------------ 
                'INDICADOR DE PROGRESSO 
                '------------------ 
                IntPbControl3 = IntPbControl3 + 1

                '----------------------------------
                'MONTA O COMANDO DO INSERT 
                '----------------------------------
                sqlInsert = "INSERT INTO [loja_usuario] (" & StrCampos & ") VALUES (" & Mid(StrsqlFunc, 1, StrsqlFunc.Length - 2) & ")"
                ' Builds the INSERT for the two fixed columns from the value list, minus its
                ' trailing ", ".
                OleCommand = New OleDbCommand(sqlInsert, OleConnection)

                '----------------------------------
                'EXECUTA O INSERT 
                '----------------------------------
                If OleCommand.Connection.State = ConnectionState.Closed Then
                    OleCommand.Connection.Open()
                End If
                Dim oleReader As OleDbDataReader = OleCommand.ExecuteReader(CommandBehavior.KeyInfo)
                oleReader.Close()
                oleReader = Nothing

                '--------------------------------------------------
                'FINALIZA A VARIAVEL 
                '--------------------------------------------------
                StrsqlFunc = FuncoesDados.Nullo

                OleCommand.Dispose()
                If OleConnection.State = ConnectionState.Open Then
                    OleConnection.Close()
                End If

                Try
                    PbControl3.Position = CInt((IntPbControl3 / TotaRegistro) * 100)
                Catch exPB1 As Exception

                End Try

                Try
                    System.Windows.Forms.Application.DoEvents()
                Catch ex2 As Exception
                End Try
            Loop
            Try
                ConexaoDD.Close()
            Catch ex2 As Exception
            End Try

            CopiaLojaUsuarioMDB = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Try
                If LeSqlSRV IsNot Nothing Then LeSqlSRV.Close()
                If OleConnection IsNot Nothing Then OleConnection.Close()
                If ConexaoDD IsNot Nothing Then ConexaoDD.Close()
            Catch exFecha As Exception
            End Try
            PbControl3.Position = 0
            System.Windows.Forms.Application.DoEvents()
        End Try
    End Function

    ''' <summary>
    ''' Runs the employee sync and then the access sync for one store. Returns False when the
    ''' employee sync fails, and the caller then stops the export.
    ''' </summary>
    Private Function CopiaWS(ByVal Loja As String) As Boolean
        Try
            ' FrmEvento runs after each label change, so the new text is displayed before the step
            ' starts.
            lblAguarde.Text = "Aguarde, Copiando Funcionários Loja (" & Loja & ") - WS..."
            FuncoesDados.FrmEvento()
            If Not CopiaFuncionariosWS(Loja) Then
                Exit Function
            End If

            lblAguarde.Text = "Aguarde, Copiando Acessos Loja (" & Loja & ") - WS..."
            FuncoesDados.FrmEvento()
            ' The return value of the access step is not checked. CopiaWS reaches True whenever
            ' the employee step succeeded.
            CopiaFuncionariosAcessosWS(Loja)

            CopiaWS = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the store's Funcionários rows on the ConexaoDados connection. The rows are first
    ''' read into DS with RetornaDataSet, passing an empty connection argument and True as its third
    ''' flag, unlike the other reads in this form. Then the existing rows are deleted and each DS
    ''' row is inserted through FuncionarioInsert.
    ''' </summary>
    Private Function CopiaFuncionariosWS(ByVal Loja As String) As Boolean
        CopiaFuncionariosWS = False

        Dim StrERRO As String
        Dim DS As DataSet
        Dim IntLINHA As Integer

        Try
            StrERRO = "Erro ao importar informações do WebService"

            'PEGANDO OS REGISTROS DA TABELA DE FUNCIONARIOS
            ' Read before the delete, so a failed read leaves the store's employees in place.
            DS = ComCLS.RetornaDataSet("", "Select * From Funcionários Where Loja=" & FuncoesDados.crtNumero(Loja) & " ORDER BY [Código Funcionário]", True, True)
            ' If the read yields no dataset, the method returns False before anything is deleted.
            If DS Is Nothing Then Exit Function

            'DELETANDO OS REGISTROS
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Delete Funcionários Where Loja=" & FuncoesDados.crtNumero(Loja), False, True, False) Then
                MsgBox(StrERRO, MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Each field is read through C_dsNullCampo with "" as the fallback. Flag fields go
            ' through CBoolMister, and the two IBGE codes go through CDblMister then CInt, because
            ' FuncionarioInsert takes Boolean and Integer values there. An exception partway
            ' through keeps the rows inserted so far, shows the message and returns False.
            For IntLINHA = 0 To DS.Tables(0).Rows.Count - 1
                'INSERINDO OS REGISTROS
                ComCLS.FuncionarioInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, False, _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Código Funcionário", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Nome Funcionário", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Operador", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Endereço", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Bairro", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Cidade", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Estado", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "CEP", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Telefone", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Carteira Profissional", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "CPF", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Setor", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Cargo", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "RG", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Data Nascimento", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Data Admissão", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Data Demissão", False, ""), _
                                         CBoolMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Habilitado", False, "")), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Observação", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Senha", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Comissão", False, ""), _
                                         CBoolMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Tablita", False, "")), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Mão Touch Screen", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "DDD", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Loja", False, ""), _
                                         CBoolMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Perfil", False, "")), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Membro de Perfil", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Repique", False, ""), _
                                         CInt(CDblMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "IBGE Cidade", False, ""))), _
                                         CInt(CDblMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "IBGE Estado", False, ""))), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Numero", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Complemento", False, ""), _
                                         CBoolMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Agente", False, "")))
            Next
            CopiaFuncionariosWS = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same read-delete-insert sequence as CopiaFuncionariosWS, for Funcionários Acesso. The four
    ''' permission flags (Incluir, Gravar, Excluir, Visualizar) are converted with CBoolMister.
    ''' </summary>
    Private Function CopiaFuncionariosAcessosWS(ByVal Loja As String) As Boolean
        CopiaFuncionariosAcessosWS = False

        Dim StrERRO As String
        Dim DS As DataSet
        Dim IntLINHA As Integer

        Try
            StrERRO = "Erro ao importar informações do WebService"

            'PEGANDO OS REGISTROS DA TABELA DE ACESSOS
            ' Read before the delete, so a failed read leaves the store's accesses in place.
            DS = ComCLS.RetornaDataSet("", "Select * From [Funcionários Acesso] Where Loja=" & FuncoesDados.crtNumero(Loja) & " ORDER BY [Código Funcionário]", True, True)
            ' When the read yields nothing, the store's existing access rows are left untouched.
            If DS Is Nothing Then Exit Function

            'DELETANDO OS REGISTROS
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Delete [Funcionários Acesso] Where Loja=" & FuncoesDados.crtNumero(Loja), False, True, False) Then
                MsgBox(StrERRO, MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Rows are inserted in the order read, which is by employee code. An exception stops
            ' the loop with the earlier rows already inserted.
            For IntLINHA = 0 To DS.Tables(0).Rows.Count - 1
                'INSERINDO OS REGISTROS
                ComCLS.FuncionarioAcessoInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, False, _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Código Funcionário", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Tela", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Modulo", False, ""), _
                                         CBoolMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Incluir", False, "")), _
                                         CBoolMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Gravar", False, "")), _
                                         CBoolMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Excluir", False, "")), _
                                         CBoolMister(C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Visualizar", False, "")), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Operador", False, ""), _
                                         C_dsNullCampo(DS.Tables(0).Rows(IntLINHA), "Loja", False, ""))
            Next
            CopiaFuncionariosAcessosWS = True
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
    ''' The Boolean result of the export is ignored here. Any messages have already been shown
    ''' inside the export.
    ''' </summary>
    Private Sub btnMenuExportar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportar.ItemClick
        Try
            ExportaFuncionario()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks every row of the grid. The menu item is disabled without the multi-store license,
    ''' when the grid holds one row.
    ''' </summary>
    Private Sub btnMenuMarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodos.ItemClick
        Dim i As Integer
        Try
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", True)
            Next i
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unchecks every row. The export skips unchecked rows, and with none checked it reports that a
    ''' store must be selected.
    ''' </summary>
    Private Sub btnMenuDesmarcaTodas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcaTodas.ItemClick
        Dim i As Integer
        Try
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", False)
            Next i
        Catch ex As Exception
        End Try
    End Sub
End Class
