' Windows Forms tool routines that run bulk data changes. UpdateTaxaEntrega sets one delivery fee
' on every client. InicializaImpostos resets the tax fields on every stock row. Two import
' routines copy clients, regions and units from a separate SQL Server database file into the local
' database. Both imports follow the same order: confirm with the user, gather connection data,
' pick the .mdf file and attach it if it cannot be reached, empty the local table, and read the
' source rows one by one, running one stored-procedure call per row. The imports then detach the
' database, and they share FechaBancoColibri, the nomeBD_Colibri/usuarioBD_Colibri/senhaBD_Colibri
' values and the btnAguarde progress button.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Conversoes
Imports Ferramentas.Frm_FuncoesFerramentas

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

#Region "Rotinas Ferramentas Financeiro"

    ''' <summary>
    ''' Returns True only when the update ran; a cancelled selector, a No answer, a failed query or
    ''' an exception all leave the initial False. Exceptions are shown and then logged through
    ''' ClasseFuncoesGerais.
    ''' </summary>
    Private Function UpdateTaxaEntrega() As Boolean
        UpdateTaxaEntrega = False
        Try

            'VALOR
            If Not Frm_FuncoesFerramentas.TelaSeletorValor(Controles.TextoNumerico.TipoFormatacao.Moeda_Contabil) Then Exit Function

            ' The prompt shows the amount with two decimals in the current culture, e.g. 7.5
            ' appears as 7.50 or 7,50.
            If MontaMsgBoxLocal("Alterar a taxa de entrega de todos os clintes para " & FormatNumber(VarRetorno, 2) & "?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Function

            ' The statement has no WHERE clause, so every client row receives the same fee;
            ' crtNumero turns VarRetorno into its SQL text.
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE CLIENTES SET [TAXA ENTREGA] = " & Converters.crtNumero(VarRetorno), False, True) Then
                MontaMsgBoxLocal("Operação realizada com sucesso!", 1, "Ferramentas.net")
            Else
                ' A failed query exits with False after the message, skipping the Return True.
                MontaMsgBoxLocal("Erro ao alterar a taxa de entrega!", 3, "Ferramentas.net")
                Exit Function
            End If

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Click handler that discards the Boolean result of InicializaImpostos and any exception it
    ''' lets through.
    ''' </summary>
    Private Sub PbMenuECF_InicializaImpostos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuECF_InicializaImpostos.ItemClick
        Try
            InicializaImpostos()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After one confirmation, writes Imposto = 0 and Tributo = 'I' into every Estoque row. Returns
    ''' True only on a successful update; a No answer or a failed query gives False, and exceptions
    ''' are swallowed with the result still False.
    ''' </summary>
    Private Function InicializaImpostos() As Boolean
        InicializaImpostos = False
        Try
            If MontaMsgBoxLocal("Inicializar todos os impostos?", 5, "Ferramentas") = MsgBoxResult.No Then Return False
            ' No WHERE clause, so all stock rows are reset in one statement.
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE Estoque SET Imposto = 0, Tributo = 'I'", False, True) = False Then
                MontaMsgBoxLocal("Erro ao inicializar impostos!", 3, "Ferramentas")
                Exit Function
            Else
                MontaMsgBoxLocal("Impostos incializados com sucesso!", 1, "Ferramentas")
            End If
            Return True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Replaces the local client list with the source database's CLIENTE rows, then adds its Regiao
    ''' rows through Cadastro_Ruas_Inserir_Registro. Returns True only after the client import, the
    ''' Novo reset, the region import and the detach all succeed. Any earlier exit returns False,
    ''' and the client rows already inserted stay in place.
    ''' </summary>
    Private Function ImportaClientesColibriWin() As Boolean

        Dim varCaminho_BD_Colibri As String
        Dim cont As String
        ' Both connections are declared before the Try so the Catch block can close them.
        Dim cnnSQL2Col As SqlClient.SqlConnection = Nothing
        Dim CON_ColReg As SqlClient.SqlConnection = Nothing
        ImportaClientesColibriWin = False
        Try
            If MontaMsgBoxLocal("Importar os Clientes do Colibri Windows?", 4, "Ferramentas.net") = MsgBoxResult.No Then Exit Function
            If MontaMsgBoxLocal("Essa rotina apaga os Clientes que já estão cadastrados!" & vbCr & "Continuar assim mesmo?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Function
            ' The connection string below is built from nomeBD_Colibri, usuarioBD_Colibri and
            ' senhaBD_Colibri, so this step must return True before anything else runs.
            If Not carregaFRM_Instancia() Then MontaMsgBoxLocal("Operação cancelada, os dados para conexão não foram informados!", 3, "Ferramentas.net") : Exit Function

            cont = 0
            Me.Cursor = Cursors.WaitCursor
            btnAguarde.Visible = True
            ' DoEvents lets the cursor and the wait button repaint before the long blocking work
            ' starts.
            Application.DoEvents()

            ' Pooling is off, so Close really releases the server connection instead of keeping it
            ' in the pool; a pooled connection would still hold the database during the detach.
            Dim Con_colibri As String = "data source=" & nomeBD_Colibri & ";database=Colibri; UID=" & usuarioBD_Colibri & "; pwd=" & senhaBD_Colibri & ";Pooling = false;"
            Dim cmdSQL2Col As SqlClient.SqlCommand
            Dim drSQL2Col As SqlClient.SqlDataReader
            Dim CMD_ColReg As SqlClient.SqlCommand


            ' An empty return means no file was chosen, and the import stops before any data is
            ' deleted.
            varCaminho_BD_Colibri = ProcuraArquivo("Colibri", "C:\Ms\SelleRioNet\Dados\Colibri", "Banco de Dados SQL (*.mdf)|*.mdf")
            If varCaminho_BD_Colibri = "" Then MontaMsgBoxLocal("Um arquivo de banco de dados Colibri dseve ser informado!", 3, "Ferramentas.net") : Exit Function
            ' Upper-casing makes the ".MDF" replacement below match in any case, e.g.
            ' c:\dados\colibri.mdf becomes C:\DADOS\COLIBRI.MDF with log file
            ' C:\DADOS\COLIBRI_LOG.LDF.
            varCaminho_BD_Colibri = UCase(varCaminho_BD_Colibri)

            'ATACHANDO BANCO DO COLIBRI
            If Not TestaConexaoLocal(Con_colibri) Then
                ' The attach happens only when the connection test fails, so a database that is
                ' already reachable is used as it is.
                If Not DBUtil.AtacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "COLIBRI", varCaminho_BD_Colibri, Replace(varCaminho_BD_Colibri, ".MDF", "_LOG.LDF")) Then
                    MontaMsgBoxLocal("Erro ao atachar o banco do Colibri!", 3, "Ferramentas.net")
                    Exit Function
                End If
            End If

            ' All local clients are removed before any source row is read. No transaction wraps
            ' the import, so a later failure leaves only the rows inserted up to that point.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Clientes]", False, True) Then
                ImportaClientesColibriWin = False
                Exit Function
            End If

            'CLIENTE ------------------------------------------------------------------>
            cnnSQL2Col = New SqlClient.SqlConnection(Con_colibri)

            ' This reader stays open for the whole loop, while the region and client-type lookups
            ' inside the loop run as separate queries on Con_colibri.
            cmdSQL2Col = New SqlClient.SqlCommand("SELECT * FROM CLIENTE", cnnSQL2Col)
            cnnSQL2Col.Open()
            drSQL2Col = cmdSQL2Col.ExecuteReader
            Dim ST As String

            ' Each source row becomes one EXECUTE string of positional arguments. Their order must
            ' match the procedure's parameters, so inserting or removing an append shifts every
            ' later value.
            Do While drSQL2Col.Read()

                ST = "Execute Clientes_Inserir_Registro_Ferramentas "

                ' Rows with a null CLIENTE_ID are skipped entirely; cont counts only inserted
                ' rows, though the label still refreshes for skipped ones.
                If Not IsDBNull(drSQL2Col.Item("CLIENTE_ID")) Then
                    ST = ST & Converters.crtNumero(drSQL2Col.Item("CLIENTE_ID"))

                    If Not IsDBNull(drSQL2Col.Item("NM_NOME")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("NM_NOME"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If
                    ST = ST & "," & C_Texto("FERRAMENTAS")

                    ' Builds the address from street and number: "Rua A" with 12 gives "Rua A 12";
                    ' a number of 0 or less, or null, gives "Rua A"; no street but number 12 gives
                    ' "12"; otherwise empty.
                    If Not IsDBNull(drSQL2Col.Item("NM_ENDERECO")) Then
                        If Not IsDBNull(drSQL2Col.Item("NU_NUMERO")) Then
                            If Converters.CDbl2(drSQL2Col.Item("NU_NUMERO")) > 0 Then
                                ST = ST & "," & C_Texto(drSQL2Col.Item("NM_ENDERECO") & " " & drSQL2Col.Item("NU_NUMERO"))
                            Else
                                ST = ST & "," & C_Texto(drSQL2Col.Item("NM_ENDERECO"))
                            End If
                        Else
                            ST = ST & "," & C_Texto(drSQL2Col.Item("NM_ENDERECO"))
                        End If
                    Else
                        If Not IsDBNull(drSQL2Col.Item("NU_NUMERO")) Then
                            If Converters.CDbl2(drSQL2Col.Item("NU_NUMERO")) > 0 Then
                                ST = ST & "," & C_Texto(drSQL2Col.Item("NU_NUMERO"))
                            Else
                                ST = ST & "," & C_Texto("")
                            End If
                        Else
                            ST = ST & "," & C_Texto("")
                        End If
                    End If

                    If Not IsDBNull(drSQL2Col.Item("REGIAO_ID")) Then
                        ' The region name comes from a per-client lookup on Regiao by REGIAO_ID; a
                        ' null id or a failed lookup sends an empty text.
                        If ComCLS.ProcuraCampos1("NM_REGIAO", Con_colibri, " Select * from Regiao where [REGIAO_ID]=" & Converters.crtNumero(drSQL2Col.Item("REGIAO_ID")), False) Then
                            ST = ST & "," & C_Texto(ComCLS.Retorno1)
                        Else
                            ST = ST & "," & C_Texto("")
                        End If
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    If Not IsDBNull(drSQL2Col.Item("NM_CIDADE")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("NM_CIDADE"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    If Not IsDBNull(drSQL2Col.Item("SG_ESTADO")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("SG_ESTADO"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    If Not IsDBNull(drSQL2Col.Item("NU_CEP")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("NU_CEP"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    ' An empty placeholder keeps the following arguments in their positions.
                    ST = ST & "," & C_Texto("")

                    If Not IsDBNull(drSQL2Col.Item("NU_TELEFONE")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("NU_TELEFONE"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    If Not IsDBNull(drSQL2Col.Item("NU_FAX")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("NU_FAX"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    If Not IsDBNull(drSQL2Col.Item("NM_EMAIL")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("NM_EMAIL"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    ' Four empty texts, a False flag and an empty date fill positions that the
                    ' source row has no data for.
                    ST = ST & "," & C_Texto("")
                    ST = ST & "," & C_Texto("")
                    ST = ST & "," & C_Texto("")
                    ST = ST & "," & C_Texto("")
                    ST = ST & "," & Converters.crtBooleano(False)
                    ST = ST & "," & Converters.crtData("")

                    ' Looks up the client type by TIPOCLIENTE_ID and LOJA_ID. If the lookup fails,
                    ' the whole import aborts: the reader is closed and FechaBancoColibri closes
                    ' and detaches, with False returned.
                    If ComCLS.ProcuraCampoBD("NM_TIPOCLIENTE", "", Con_colibri, "SELECT NM_TIPOCLIENTE FROM TIPOCLIENTE WHERE TIPOCLIENTE_ID  = " & Converters.crtNumero(drSQL2Col.Item("TIPOCLIENTE_ID")) & " AND LOJA_ID = " & Converters.crtNumero(drSQL2Col.Item("LOJA_ID")), False) = False Then
                        MontaMsgBoxLocal("Erro ao selecionar o Grupo do Produto!", 3, "Ferramentas.net")
                        drSQL2Col.Close()
                        FechaBancoColibri(cnnSQL2Col)
                        Exit Function
                    End If

                    ST = ST & "," & C_Texto(ComCLS.Retorno1)

                    ST = ST & "," & Converters.crtBooleano(True)
                    ' Reference and address complement are joined with a space when both exist;
                    ' otherwise whichever is present is used, or an empty text.
                    If Not IsDBNull(drSQL2Col.Item("NM_REFERENCIA")) Then
                        If Not IsDBNull(drSQL2Col.Item("NM_COMPLEMENTOENDERECO")) Then
                            ST = ST & "," & C_Texto(drSQL2Col.Item("NM_REFERENCIA") & " " & drSQL2Col.Item("NM_COMPLEMENTOENDERECO"))
                        Else
                            ST = ST & "," & C_Texto(drSQL2Col.Item("NM_REFERENCIA"))
                        End If
                    Else
                        If Not IsDBNull(drSQL2Col.Item("NM_COMPLEMENTOENDERECO")) Then
                            ST = ST & "," & C_Texto(drSQL2Col.Item("NM_COMPLEMENTOENDERECO"))
                        Else
                            ST = ST & "," & C_Texto("")
                        End If
                    End If

                    ST = ST & "," & Converters.crtBooleano(True)
                    If Not IsDBNull(drSQL2Col.Item("NM_SEXO")) Then
                        ' Only the exact value "M" maps to True; any other value or null maps to
                        ' False.
                        If drSQL2Col.Item("NM_SEXO") = "M" Then
                            ST = ST & "," & Converters.crtBooleano(True)
                        Else
                            ST = ST & "," & Converters.crtBooleano(False)
                        End If
                    Else
                        ST = ST & "," & Converters.crtBooleano(False)
                    End If

                    ST = ST & "," & Converters.crtBooleano(True)
                    If Not IsDBNull(drSQL2Col.Item("REGIAO_ID")) Then
                        ' The delivery fee is a second lookup on the same Regiao row, reading
                        ' NU_TAXA; a failed lookup or a null REGIAO_ID gives 0.
                        If ComCLS.ProcuraCampos1("NU_TAXA", Con_colibri, " Select * from Regiao where [REGIAO_ID]=" & Converters.crtNumero(drSQL2Col.Item("REGIAO_ID")), False) Then
                            ST = ST & "," & Converters.crtNumero(Converters.CDbl2(ComCLS.Retorno1))
                        Else
                            ST = ST & "," & Converters.crtNumero(Converters.CDbl2("0"))                    'TAXA_ENTREGA
                        End If
                    Else
                        ST = ST & "," & Converters.crtNumero(0)
                    End If

                    ST = ST & "," & C_Texto("")
                    ST = ST & "," & Converters.crtNumero(0)
                    ST = ST & "," & Converters.crtNumero(0)

                    ' A client without LOJA_ID gets the configured store from
                    ' ClasseFuncoesGerais.ConfigLoja.
                    If Not IsDBNull(drSQL2Col.Item("LOJA_ID")) Then
                        ST = ST & "," & Converters.crtNumero(drSQL2Col.Item("LOJA_ID"))
                    Else
                        ST = ST & "," & Converters.crtNumero(ClasseFuncoesGerais.ConfigLoja)                   'LOJA_ID
                    End If

                    If Not IsDBNull(drSQL2Col.Item("NU_CNPJCPF")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("NU_CNPJCPF"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    If Not IsDBNull(drSQL2Col.Item("NU_INSCRG")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("NU_INSCRG"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    ' A fresh GUID is generated per client on every run, so re-importing the same
                    ' source gives the clients new GUIDs.
                    ST = ST & "," & C_Texto(System.Guid.NewGuid.ToString)               'xGuidCliente

                    If Not IsDBNull(drSQL2Col.Item("ID_EXTERNO")) Then
                        ST = ST & "," & C_Texto(drSQL2Col.Item("ID_EXTERNO"))
                    Else
                        ST = ST & "," & C_Texto("")
                    End If

                    ST = ST & "," & C_Texto("")
                    ST = ST & "," & Converters.crtBooleano(False)

                    ' The source change date is kept when present; otherwise the current time is
                    ' used.
                    If Not IsDBNull(drSQL2Col.Item("DT_ALT")) Then
                        ST = ST & "," & Converters.crtdtHora(drSQL2Col.Item("DT_ALT"))
                    Else
                        ST = ST & "," & Converters.crtdtHora(Now)
                    End If

                    ' A failed insert closes the reader, closes and detaches, and returns False
                    ' without a message.
                    If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, ST, False, True) Then
                        drSQL2Col.Close()
                        FechaBancoColibri(cnnSQL2Col)
                        Return False
                    End If
                    cont = cont + 1
                End If

                'ATUALIZANDO LABEL COM TOTAL DE CLIENTES()
                btnAguarde.Text = "Total de Clientes: " & cont
                ' DoEvents keeps the form responsive and the running total visible while the loop
                ' blocks the UI thread.
                Application.DoEvents()

            Loop

            ' The client connection must be closed before the region pass and the detach.
            cnnSQL2Col.Close()

            ' Sets Novo to 0 on every row now in Clientes, i.e. on all imported clients.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "UPDATE [Clientes] SET [Novo] = 0", False, True) Then
                Return False
            End If

            'REGIAO ------------------------------------------------------------------>
            CON_ColReg = New SqlClient.SqlConnection(Con_colibri)
            ' Regions are read on a new connection after the client reader has been closed.
            CMD_ColReg = New SqlClient.SqlCommand("Select * from Regiao ", CON_ColReg)
            CON_ColReg.Open()
            Dim RD_ColReg As SqlClient.SqlDataReader = CMD_ColReg.ExecuteReader

            Dim strsql1 As String
            While RD_ColReg.Read
                ' Each region is sent with only its name and NU_TAXA. The address fields are
                ' empty, the current user name is passed, and the call ends with two False flags
                ' and two SQL nulls.
                strsql1 = "Execute Cadastro_Ruas_Inserir_Registro "
                strsql1 = strsql1 & C_Texto(RD_ColReg.Item("NM_REGIAO"))            'NM_REGIAO

                strsql1 = strsql1 & "," & C_Texto("")                             'NU_CEP
                strsql1 = strsql1 & "," & C_Texto("")                             'NM_CIDADE
                strsql1 = strsql1 & "," & C_Texto("")                             'SG_ESTADO
                strsql1 = strsql1 & "," & C_Texto("")                             'NM_BAIRRO
                strsql1 = strsql1 & "," & C_Texto("")                             'NM_ENDERECO
                strsql1 = strsql1 & "," & Converters.crtNumero(RD_ColReg.Item("NU_TAXA")) 'NU_TAXA
                strsql1 = strsql1 & "," & C_Texto("")                             'NM_OBSERVACAO
                strsql1 = strsql1 & "," & C_Texto(Config.ConfigUsuarioNome)       'CD_USUARIO
                strsql1 = strsql1 & "," & Converters.crtBooleano(False)         'sNovo
                strsql1 = strsql1 & "," & Converters.crtBooleano(False)         'sEnviado
                strsql1 = strsql1 & "," & "null"
                strsql1 = strsql1 & "," & "null"

                ' A failed region insert closes the reader, closes and detaches, and returns
                ' False.
                If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, strsql1, False, True) Then
                    RD_ColReg.Close()
                    FechaBancoColibri(CON_ColReg)
                    Return False
                End If

            End While
            RD_ColReg.Close()

            ' Closed before the detach so no session keeps the database open.
            CON_ColReg.Close()

            'DESATACHAR O BANCO COLIBRI
            If Not DBUtil.DesatacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "Colibri") Then
                ' If the detach fails, the result is False even though the data has already been
                ' imported.
                MontaMsgBoxLocal("Erro ao desatachar o banco do Colibri!", 3, "Ferramentas.net")
                Exit Function
            End If


            Me.Cursor = Cursors.Default
            MontaMsgBoxLocal(cont & " Cliente(s) importado(s) com sucesso!", 1, "Ferramentas.net")

            Return True

        Catch ex As Exception
            ' The raw message is shown, then both connections are closed. FechaBancoColibri also
            ' detaches, but only when the client connection was created.
            MsgBox(ex.Message)
            If CON_ColReg IsNot Nothing Then CON_ColReg.Close()
            FechaBancoColibri(cnnSQL2Col)
        Finally
            ' Finally runs on every exit, including the early Exit Function after a No answer, so
            ' the button is always hidden and its default text restored.
            btnAguarde.Visible = False
            btnAguarde.Text = "Executando processo, aguarde..."
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Replaces the local Unidades table with each distinct UNID_VENDA found in the source MATERIAL
    ''' table. The prompts, the connection setup and the attach/detach follow the same order as the
    ''' client import. Returns True only after all inserts and the detach succeed.
    ''' </summary>
    Private Function ImportaUnidadesColibriWin() As Boolean

        Dim varCaminho_BD_Colibri As String
        Dim cont As String
        ImportaUnidadesColibriWin = False
        Try
            If MontaMsgBoxLocal("Importar as Unidades do Colibri Windows?", 4, "Ferramentas.net") = MsgBoxResult.No Then Exit Function
            If MontaMsgBoxLocal("Essa rotina apagara todas as Unidades que já estão cadastrados!" & vbCr & "Continuar assim mesmo?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Function
            If Not carregaFRM_Instancia() Then MontaMsgBoxLocal("Operação cancelada, os dados para conexão não foram informados!", 3, "Ferramentas.net") : Exit Function

            cont = 0
            Me.Cursor = Cursors.WaitCursor
            btnAguarde.Visible = True
            Application.DoEvents()

            Dim Con_colibri As String = "data source=" & nomeBD_Colibri & ";database=Colibri; UID=" & usuarioBD_Colibri & "; pwd=" & senhaBD_Colibri & ";Pooling = false;"

            Dim cnnSQL2Col As SqlClient.SqlConnection
            Dim cmdSQL2Col As SqlClient.SqlCommand
            Dim drSQL2Col As SqlClient.SqlDataReader


            varCaminho_BD_Colibri = ProcuraArquivo("Colibri", "C:\Ms\SelleRioNet\Dados\Colibri", "Banco de Dados SQL (*.mdf)|*.mdf")
            ' No file chosen means nothing is deleted and the routine returns False.
            If varCaminho_BD_Colibri = "" Then MontaMsgBoxLocal("Um arquivo de banco de dados Colibri deve ser informado!", 3, "Ferramentas.net") : Exit Function
            varCaminho_BD_Colibri = UCase(varCaminho_BD_Colibri)

            'ATACHANDO BANCO DO COLIBRI
            If Not TestaConexaoLocal(Con_colibri) Then
                ' The attach runs only when the source cannot be reached, with the log path
                ' derived from the upper-cased .mdf path.
                If Not DBUtil.AtacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "COLIBRI", varCaminho_BD_Colibri, Replace(varCaminho_BD_Colibri, ".MDF", "_LOG.LDF")) Then
                    MontaMsgBoxLocal("Erro ao atachar o banco do Colibri!", 3, "Ferramentas.net")
                    Exit Function
                End If
            End If

            ' The local units are deleted before reading, so a later failure leaves the table
            ' partly filled.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Unidades]", False, True) Then
                ImportaUnidadesColibriWin = False
                Exit Function
            End If

            'UNIDADE ------------------------------------------------------------------>
            cnnSQL2Col = New SqlClient.SqlConnection(Con_colibri)

            ' DISTINCT makes each sale unit come back once, so each unit is inserted once.
            cmdSQL2Col = New SqlClient.SqlCommand("SELECT DISTINCT UNID_VENDA FROM MATERIAL", cnnSQL2Col)
            cnnSQL2Col.Open()
            drSQL2Col = cmdSQL2Col.ExecuteReader
            Dim ST As String

            Do While drSQL2Col.Read()

                ST = "Execute [Unidades_Inserir] "

                If Not IsDBNull(drSQL2Col.Item("UNID_VENDA")) Then
                    ' The unit is trimmed and passed twice: " UN " is sent as "UN" and as
                    ' "COLIBRI_UN".
                    ST = ST & C_Texto(CStr(drSQL2Col.Item("UNID_VENDA")).Trim)

                    ST = ST & "," & C_Texto("COLIBRI_" & CStr(drSQL2Col.Item("UNID_VENDA")).Trim)
                Else
                    ' Null units are skipped without counting and without updating the label.
                    Continue Do
                End If

                ' A failed insert closes the reader and connection, detaches, and returns False.
                If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, ST, False, True) Then
                    drSQL2Col.Close()
                    FechaBancoColibri(cnnSQL2Col)
                    ImportaUnidadesColibriWin = False
                    Exit Function
                End If

                cont = cont + 1

                'ATUALIZANDO LABEL COM TOTAL DE PRODUTOS
                btnAguarde.Text = "Total de Produtos: " & cont
                ' DoEvents lets the running total repaint during the blocking loop.
                Application.DoEvents()

            Loop

            ' The connection must be closed before the detach below.
            cnnSQL2Col.Close()

            'DESATACHAR O BANCO COLIBRI
            If Not DBUtil.DesatacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "Colibri") Then
                ' A failed detach returns False after the units have already been inserted.
                MontaMsgBoxLocal("Erro ao desatachar o banco do Colibri!", 3, "Ferramentas.net")
                Exit Function
            End If

            btnAguarde.Visible = False
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            MontaMsgBoxLocal(cont & " Unidade(s) importada(s) com sucesso!", 1, "Ferramentas.net")

            Return True

        Catch ex As Exception
            ' Only the message is shown here; the Finally block still restores the button and the
            ' cursor.
            MsgBox(ex.Message)
        Finally
            btnAguarde.Visible = False
            btnAguarde.Text = "Executando processo, aguarde..."
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Used on the import error paths to close a connection and then detach the source database. A
    ''' Nothing connection returns at once, so no detach happens when the connection was never
    ''' created. The connection is closed first so it does not hold the database during the detach,
    ''' and the detach result is ignored.
    ''' </summary>
    Private Sub FechaBancoColibri(ByVal cnn As SqlClient.SqlConnection)
        If cnn Is Nothing Then Exit Sub
        cnn.Close()
        DBUtil.DesatacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "Colibri")
    End Sub

#End Region

End Class
