' Provides three database maintenance routines for the tools form. The first imports groups from a
' Colibri SQL Server database. After confirmation and connection details, it attaches the chosen
' .mdf if the connection test fails and clears the local [Grupo Subgrupo] table. For each
' GRUPOMATERIAL row with a description, it calls Grupo_Subgrupo_Inserir_Registro twice, as GRUPO
' and as SUBGRUPO, and then detaches. A button handler walks Estoque on a server, reports price
' differences against the local copy and copies each product's print location locally. The last
' routine swaps the local MISTERCHEFNET files for a chosen copy, backing up and detaching first,
' then reattaching and running Bdnet.exe.
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports System.IO
Imports Ferramentas.Frm_FuncoesFerramentas
Imports Util.Conversoes.Converters
Imports System.Data.SqlClient

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result starts False; declining either prompt, missing connection data, a missing file, a
    ''' failed attach or a failed detach exits with False, and only a normal end sets True.
    ''' </summary>
    Private Function ImportaGruposColibriWin() As Boolean
        ImportaGruposColibriWin = False
        Dim Arquivo As String
        Dim ctcomandoConsulta As SqlCommand
        Dim tabelaConsulta As SqlDataReader
        Dim conSQL As SqlConnection
        Dim stringSQLInsert As String
        Dim stringSQL_Colibri As String

        Try

            ' Answering No here ends the routine before any connection is made or any data is
            ' touched.
            If MontaMsgBoxLocal("Importar os Grupos do Colibri Windows?", 4, "Ferramentas.net") = MsgBoxResult.No Then
                ImportaGruposColibriWin = False
                Exit Function
            End If

            ' Declining this warning stops before the local table is cleared; the returned 7
            ' matches MsgBoxResult.No.
            If MontaMsgBoxLocal("Essa rotina apaga os Grupos - Subgrupos que já estão cadastrados!" & Chr(13) & _
               "Continuar assim mesmo?", 5, "Ferramentas.net") = 7 Then
                ImportaGruposColibriWin = False
                Exit Function
            End If
            'Se foi informado o Caminho para os dados do Colibri...

            If carregaFRM_Instancia() = False Then
                MontaMsgBoxLocal("Operação cancelada, os dados para conexão não foram informados!", 3, "Ferramentas.net")
                Exit Function
            End If

            ' Counts source rows, not inserted records, since each counted row produces two
            ' inserts.
            Dim CountRegs As String
            CountRegs = 0
            Me.Cursor = Cursors.WaitCursor
            btnAguarde.Visible = True
            Application.DoEvents()

            ' Pooling is disabled so that closing the connection later ends the session at the
            ' server before the database is detached.
            stringSQL_Colibri = "data source=" & nomeBD_Colibri & ";database=" & "Colibri" & _
                   "; UID=" & usuarioBD_Colibri & "; pwd=" & senhaBD_Colibri & ";Pooling = false;"

            ' The file is asked for even when Colibri is already reachable; it is only used if the
            ' connection test below fails.
            Arquivo = ProcuraArquivo("Colibri", "C:\Ms\MisterChefNet\Dados\Colibri", _
                                               "Banco de Dados SQL (*.mdf)|*.mdf")
            If Arquivo = "" Then
                MontaMsgBoxLocal("Um arquivo de banco de dados Colibri deve ser informado!", 3, "Ferramentas.net")
                Exit Function
            End If
            ' Uppercasing lets the case-sensitive Replace below find ".MDF":
            ' "...\Colibri\colibri.mdf" becomes "...\COLIBRI\COLIBRI.MDF" with log
            ' "...\COLIBRI\COLIBRI_LOG.LDF".
            Arquivo = UCase(Arquivo)

            'Check na conexão
            If TestaConexaoLocal(stringSQL_Colibri) = False Then
                ' The attach happens only when the database cannot be reached, so an already
                ' attached Colibri is used as it is.
                If AtacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "COLIBRI", Arquivo, Replace(Arquivo, ".MDF", "_LOG.LDF")) = False Then
                    MontaMsgBoxLocal("Erro ao atachar o banco do Colibri!", 3, "Ferramentas.net")
                    Exit Function
                End If
            End If

            'Apaga todos os subgrupos do sistema e os grupos
            If (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Grupo Subgrupo]")) = False Then
                ImportaGruposColibriWin = True
                Exit Function
            End If

            ' Rows are read through this open reader while every insert goes through DBUtil on the
            ' separate local connection.
            conSQL = New SqlConnection(stringSQL_Colibri)
            ctcomandoConsulta = New SqlCommand("SELECT * FROM GRUPOMATERIAL", conSQL)
            conSQL.Open()
            tabelaConsulta = ctcomandoConsulta.ExecuteReader()
            While tabelaConsulta.Read()

                stringSQLInsert = "Execute Grupo_Subgrupo_Inserir_Registro "

                ' Rows with a null description are skipped entirely and not counted; only the
                ' progress text is refreshed for them.
                If IsDBNull(tabelaConsulta("NM_DESCRICAO")) = False Then
                    stringSQLInsert = stringSQLInsert & C_Texto(tabelaConsulta("NM_DESCRICAO"))
                    stringSQLInsert = stringSQLInsert & "," & C_Texto("FERRAMENTAS")
                    If IsDBNull(tabelaConsulta("DT_ALT")) = False Then
                        stringSQLInsert = stringSQLInsert & "," & crtData(tabelaConsulta("DT_ALT"))
                    Else
                        stringSQLInsert = stringSQLInsert & "," & crtData(Now)
                    End If
                    stringSQLInsert = stringSQLInsert & "," & C_Texto("GRUPO")
                    ' Each insert gets a fresh GUID, so the group and subgroup built from the same
                    ' source row have different identifiers.
                    stringSQLInsert = stringSQLInsert & "," & C_Texto(System.Guid.NewGuid.ToString)
                    If IsDBNull(tabelaConsulta("LOJA_ID")) = False Then
                        stringSQLInsert = stringSQLInsert & "," & crtNumero(tabelaConsulta("LOJA_ID"))
                    Else
                        ' A null store id is sent through Formata_Numerico_Nulo_Dados with an
                        ' empty string instead of crtNumero.
                        stringSQLInsert = stringSQLInsert & "," & Formata_Numerico_Nulo_Dados("")
                    End If
                    stringSQLInsert = stringSQLInsert & "," & crtBooleano(False)
                    stringSQLInsert = stringSQLInsert & "," & crtNumero(0)
                    stringSQLInsert = stringSQLInsert & "," & crtBooleano(False)
                    If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, stringSQLInsert) = False Then
                        ImportaGruposColibriWin = True
                        Exit Function
                    End If

                    'SubGrupos
                    stringSQLInsert = "Execute Grupo_Subgrupo_Inserir_Registro "
                    If IsDBNull(tabelaConsulta("NM_DESCRICAO")) = False Then
                        stringSQLInsert = stringSQLInsert & C_Texto(tabelaConsulta("NM_DESCRICAO"))
                        stringSQLInsert = stringSQLInsert & "," & C_Texto("FERRAMENTAS")
                        If IsDBNull(tabelaConsulta("DT_ALT")) = False Then
                            stringSQLInsert = stringSQLInsert & "," & crtData(tabelaConsulta("DT_ALT"))
                        Else
                            stringSQLInsert = stringSQLInsert & "," & crtData(Now)
                        End If
                        ' Same argument order as the group call above; only the type text and the
                        ' new GUID differ.
                        stringSQLInsert = stringSQLInsert & "," & C_Texto("SUBGRUPO")
                        stringSQLInsert = stringSQLInsert & "," & C_Texto(System.Guid.NewGuid.ToString)
                        If IsDBNull(tabelaConsulta("LOJA_ID")) = False Then
                            stringSQLInsert = stringSQLInsert & "," & crtNumero(tabelaConsulta("LOJA_ID"))
                        Else
                            stringSQLInsert = stringSQLInsert & "," & Formata_Numerico_Nulo_Dados("")
                        End If
                        stringSQLInsert = stringSQLInsert & "," & crtBooleano(False)
                        stringSQLInsert = stringSQLInsert & "," & crtNumero(0)
                        stringSQLInsert = stringSQLInsert & "," & crtBooleano(False)
                        If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, stringSQLInsert) = False Then
                            ImportaGruposColibriWin = True
                            Exit Function
                        End If
                        ' Incremented once per source row after both inserts succeed, so 12
                        ' described rows give a count of 12 and 24 inserts.
                        CountRegs = CountRegs + 1
                    End If
                End If
                ' DoEvents lets the label repaint on each row, and also lets the form handle other
                ' input while the import runs.
                btnAguarde.Text = "Total de Grupos: " & CountRegs
                Application.DoEvents()
            End While
            ' Reader and connection are closed before the detach, which needs the Colibri database
            ' free of this session.
            tabelaConsulta.Close()
            conSQL.Close()

            ' A detach failure returns False even though the rows have already been imported.
            If DesatacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "Colibri") = False Then
                MontaMsgBoxLocal("Erro ao desatachar o banco do Colibri!", 3, "Ferramentas.net")
                Exit Function
            End If
            Me.Cursor = Cursors.Default
            MontaMsgBoxLocal(CountRegs & " Grupo(s) importado(s) com sucesso!", 1, "Ferramentas.net")
            ImportaGruposColibriWin = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every Exit Function and on exceptions, so the label text, visibility
            ' and cursor are restored on all paths.
            btnAguarde.Visible = False
            btnAguarde.Text = "Executando processo, aguarde..."
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Reads Estoque from the server named in the string, using the local database name and
    ''' credentials, while lookups and updates go to Config.ConexaoDadosLocal.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim ctcomandoConsulta As SqlCommand
        Dim strSQLConsulta As String
        Dim tabelaConsulta As SqlDataReader
        Dim conSQL As SqlConnection

        strSQLConsulta = "data source=servidorloja.example;database=" & Config.BancoDadosLocal & _
                     "; UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
        conSQL = New SqlConnection(strSQLConsulta)

        ctcomandoConsulta = New SqlCommand("Select * from Estoque order by [Código Produto]", conSQL)
        conSQL.Open()

        tabelaConsulta = ctcomandoConsulta.ExecuteReader()

        TextBox1.Text = ""
        While tabelaConsulta.Read()
            ' Sets the form's own caption to show the product being processed.
            Text = tabelaConsulta("Código Produto") & " - " & tabelaConsulta("Nome Produto")
            Application.DoEvents()
            ' The product code is appended unquoted, so it is matched as a number; only products
            ' found locally are compared and updated.
            If ComCLS.ProcuraCampoBD("Local Impressão", "Preço Venda", Config.ConexaoDadosLocal, "Select * from Estoque Where [Código Produto]=" & tabelaConsulta("Código Produto")) Then
                ' Both prices go through CDbl2 before comparing; a mismatch is only shown in a
                ' message and does not stop the loop.
                If CDbl2(tabelaConsulta("Preço Venda")) <> CDbl2(ComCLS.Retorno2) Then
                    MsgBox("Código: " & tabelaConsulta("Código Produto") & " - " & tabelaConsulta("Nome Produto") & " tem preços diferentes: " & CDbl2(tabelaConsulta("Preço Venda")) & "<>" & CDbl2(ComCLS.Retorno2))
                End If
                ' Copies the server row's print location over the local one whether or not the
                ' prices matched; the update result is not checked.
                DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "Update Estoque set [Local Impressão]=" & C_Texto(tabelaConsulta("Local Impressão")) & " Where [Código Produto]=" & tabelaConsulta("Código Produto"))
            End If
        End While

        tabelaConsulta.Close()
        conSQL.Close()
        MsgBox("Fim de comparação")

    End Sub

#Region "Troca o Banco no Servidor"
    ''' <summary>
    ''' Returns True only after the new files are attached and Bdnet.exe has finished; each failed
    ''' check shows a message and returns False.
    ''' </summary>
    Private Function TrocaBandoDados() As Boolean
        TrocaBandoDados = False
        Try
            Dim mdffile As String = ProcuraArquivoSalvar("MISTERCHEFNET.MDF", "C:\MS\MISTERCHEFNET\DADOS\", "Bancos SQL (*.mdf)|*.mdf")

            Me.Cursor = Cursors.WaitCursor

            If mdffile = "" Then
                TrocaBandoDados = False
                Exit Function
            End If
            ' UCase makes the check case-insensitive, so choosing the live file in any casing is
            ' refused.
            If UCase(mdffile) = "C:\MS\MISTERCHEFNET\DADOS\MISTERCHEFNET.MDF" Then
                MontaMsgBoxLocal("O arquivo escolhido nao pode ser o usado pelo Mister Chef.net !", 2, "Ferramentas.net")
                Exit Function
            End If

            ' Takes the last 17 characters, the length of "MISTERCHEFNET.MDF"; for
            ' "D:\BKP\MisterChefNet.mdf" (24 chars), Mid starts at 24 - 16 = 8, the first letter
            ' of the name.
            If UCase(Mid(mdffile, Len(mdffile) - 16, 17)) <> "MISTERCHEFNET.MDF" Then
                MontaMsgBoxLocal("Arquivo invalido, o nome do arquivo deve ser MISTERCHEFNET !", 2, "Ferramentas.net")
                Exit Function
            End If
            ' Keeps the directory part with its original case, so the example gives
            ' "D:\BKP\MISTERCHEFNET_log.LDF".
            Dim ldffile As String = Mid(mdffile, 1, Len(mdffile) - 17) & "MISTERCHEFNET_log.LDF"

            ' The log must sit beside the chosen .mdf under that name; Windows file names ignore
            ' case here.
            If System.IO.File.Exists(ldffile) = False Then
                MontaMsgBoxLocal("O arquivo de Log nao foi encontrado no mesmo diretorio do Banco !", 3, "Ferramentas.net")
                Exit Function
            End If

            ' The backup is taken before anything is detached or deleted, so the current database
            ' is saved before it is replaced.
            If BackupDataBase("Troca Banco") = False Then
                MontaMsgBoxLocal("Erro ao fazer backup do banco MISTERCHEFNET !", 2, "Ferramentas.net")
                Exit Function
            End If

            'Desatacha a base
            If DesatacharSQL(Config.dtBaseMDB, False) = False Then
                MontaMsgBoxLocal("Erro ao tentar desatachar MISTERCHEFNET !", 3, "Ferramentas.net")
                Exit Function
            End If

            ' The live files are deleted only after the detach succeeded, and deleting is needed
            ' because File.Copy below does not overwrite an existing target.
            If System.IO.File.Exists("C:\Ms\Misterchefnet\Dados\MISTERCHEFNET.MDF") Then
                System.IO.File.Delete("C:\Ms\Misterchefnet\Dados\MISTERCHEFNET.MDF")
            End If
            If System.IO.File.Exists("C:\Ms\Misterchefnet\Dados\MISTERCHEFNET_log.LDF") Then
                System.IO.File.Delete("C:\Ms\Misterchefnet\Dados\MISTERCHEFNET_log.LDF")
            End If

            'Copia o novo banco
            If System.IO.File.Exists(mdffile) Then
                System.IO.File.Copy(mdffile, "C:\Ms\Misterchefnet\Dados\MISTERCHEFNET.MDF")
            End If
            If System.IO.File.Exists(ldffile) Then
                System.IO.File.Copy(ldffile, "C:\Ms\Misterchefnet\Dados\MISTERCHEFNET_log.LDF")
            End If

            'Atacha o banco 
            If AtacharSQL(Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") = False Then
                MontaMsgBoxLocal("Erro ao tentar atachar MISTERCHEFNET !", 3, "Ferramentas.net")
                Exit Function
            End If

            ' DoEvents repaints the form before Shell, whose Wait argument of True blocks until
            ' Bdnet.exe exits, so the success message appears only afterwards.
            Application.DoEvents()

            'Atualiza a base
            Shell("C:\Ms\MisterChefNet\Uteis\Bdnet.exe", vbNormalFocus, True)

            Me.Cursor = Cursors.Default
            MontaMsgBoxLocal("Banco trocado com sucesso !", 1, "Ferramentas.net")
            TrocaBandoDados = True
        Catch ex As Exception
            ' The exception message goes to both MontaMsgErro and MontaInsertErro, and the result
            ' stays False.
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region
    
End Class
