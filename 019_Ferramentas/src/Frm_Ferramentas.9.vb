' Builds a per-store Access (.mdb) package of products, compositions and group/subgroup rows, then
' zips it. ArquivoEstoqueMDB copies an empty template .mdb and registers it under a link named
' after the file. It then calls CopiaProdutoMDB, CopiaComposicaoMDB and CopiaSubgrupoMDB in that
' order, stopping at the first one that returns False. Each copier reads the store's keys from
' ConexaoDados and runs one INSERT ... SELECT per key through ConexaoDadosLocal. The SELECT reads
' from ServidorDados/BancoDados, and the INSERT targets the linked .mdb. The shared btnAguarde
' caption and visibility, along with the form cursor, serve as the progress display for the whole
' chain.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports System.IO.Ports
Imports System.Management
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Cryptografia
Imports ClassesMisterChefNet.Cupom

#End Region

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

#Region "Envio de produtos para o SELF"


#Region "Envio do arquivo MDB"

    ''' <summary>
    ''' Returns True only once the zip has been written. Every earlier Exit Function leaves the
    ''' result False, and the Finally block always restores the button and the cursor.
    ''' </summary>
    Private Function ArquivoEstoqueMDB() As Boolean

        ' The default is failure, so each early exit below reports False without setting the
        ' result again.
        ArquivoEstoqueMDB = False

        Try
            btnAguarde.Visible = True
            UsarInternet.CaminhoImportaProduto()

            Dim ArquivoEnvio As String
            Dim Caminho As String = "C:\Ms\MisterChefNet\Dados\Cadastros\"

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The base name "LJ" plus the formatted store number plus "Produtos" is used for the
            ' .mdb, the .zip and the link name alike.
            ArquivoEnvio = "LJ" & Util.Conversoes.Converters.Formata_Numero_Fixo(ClasseFuncoesGerais.ConfigLoja, 4, 0) & "Produtos"

            ' Leftovers from a previous run are removed so that the copy below can succeed and the
            ' zip holds only this run's data.
            If IO.File.Exists(Caminho & ArquivoEnvio & ".zip") Then
                IO.File.Delete(Caminho & ArquivoEnvio & ".zip")
            End If
            If IO.File.Exists(Caminho & ArquivoEnvio & ".mdb") Then
                IO.File.Delete(Caminho & ArquivoEnvio & ".mdb")
            End If

            'copia modelo do mdb
            If IO.File.Exists("c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioProdutos.mdb") Then
                ' File.Copy without the overwrite flag throws if the target exists, which is why
                ' the deletions above must come first.
                IO.File.Copy("c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioProdutos.mdb", Caminho & ArquivoEnvio & ".mdb")
            Else

                ' Without the template there is no file to fill, so the function stops here and
                ' returns False.
                MontaMsgBoxLocal("Arquivo base não encontrado !", 3, "Ferramentas.net")
                Exit Function

            End If
            ' Any link left with the same name is dropped before it is created again; errors are
            ' ignored because there may be nothing to drop.
            Try


                'exclia linkedserver anterior
                'nao importa msg na TRY

                LinkedServer.linkedDelete(ArquivoEnvio & ".mdb", Config.ConexaoMDB, False)

            Catch ex As Exception

            End Try

            'criar linkedserver do mdb
            If Not LinkedServer.linkedMdbInsert(Config.ConexaoDadosLocal, ArquivoEnvio & ".mdb", Caminho & ArquivoEnvio & ".mdb") Then

                MontaMsgBoxLocal("Erro ao linkar arquivo.mdb com o SQL !", 3, "Ferramentas.net")
                Exit Function

            End If

            'valida linkedserver
            If Not LinkedServer.linkedValida(Config.ServidorDados, Config.ConexaoMDB) Then

                ' A link that fails validation ends the process with False; no message is shown
                ' from this method.
                ArquivoEstoqueMDB = False
                Exit Function

            End If

            'EXECUTAR INSERST PARA ALIMENTAR O MDB
            If Not CopiaProdutoMDB(ArquivoEnvio & ".mdb", ClasseFuncoesGerais.ConfigLoja) Then

                ' If any copy step returns False, the remaining copies, the link removal and the
                ' zip are all skipped.
                ArquivoEstoqueMDB = False
                Exit Function

            End If

            If Not CopiaComposicaoMDB(ArquivoEnvio & ".mdb", ClasseFuncoesGerais.ConfigLoja) Then

                ArquivoEstoqueMDB = False
                Exit Function

            End If

            If Not CopiaSubgrupoMDB(ArquivoEnvio & ".mdb", ClasseFuncoesGerais.ConfigLoja) Then

                ArquivoEstoqueMDB = False
                Exit Function

            End If

            'exclia linkedserver
            'nao importa msg na TRY

            Try

                ' The link is dropped once all three tables are filled; a failure here is ignored
                ' and does not block the zip.
                LinkedServer.linkedDelete(ArquivoEnvio & ".mdb", Config.ConexaoMDB, False)

            Catch ex As Exception

            End Try

            ' The .mdb is compressed into the .zip in the same folder, with ConfigSenhaZip passed
            ' along to ZipaArquivo.
            If Not ZipHelper.ZipaArquivo(Caminho, ArquivoEnvio & ".zip", Caminho, ArquivoEnvio & ".mdb", False, ConfigSenhaZip) Then

                MontaMsgBoxLocal("Erro ao compactar os dados !", 3, "Ferramentas.net")
                Exit Function

            Else

                ' After a successful zip only the .zip remains in the folder.
                If IO.File.Exists(Caminho & ArquivoEnvio & ".mdb") Then
                    IO.File.Delete(Caminho & ArquivoEnvio & ".mdb")
                End If

                ' Each UI step has its own Try, so a failure in one still lets the result be set
                ' to True below.
                Try
                    btnAguarde.Visible = False
                Catch ex As Exception

                End Try

                Try
                    Me.Cursor = Cursors.Default
                Catch ex As Exception

                End Try

                Try

                    MontaMsgBoxLocal("Arquivo " & Caminho & ArquivoEnvio & ".zip gerado !", 1, "Ferramentas.net")

                Catch ex As Exception

                End Try

                ArquivoEstoqueMDB = True

            End If

        Catch ex As Exception

            ' Any unguarded failure, including an exception raised inside the copiers' callers, is
            ' shown here and leaves the result False.
            MsgBox(ex.Message)

        Finally

            ' The copiers overwrite the caption with progress text, so it is reset to the default
            ' wait message here.
            btnAguarde.Visible = False
            btnAguarde.Text = "Executando processo, aguarde..."
            Me.Cursor = Cursors.Default
            Application.DoEvents()

        End Try

    End Function

    ''' <summary>
    ''' The reader supplies only the keys for each row; the data itself moves in a server-side
    ''' INSERT ... SELECT for each row. Returns True only if every insert ran without an exception.
    ''' </summary>
    Private Function CopiaProdutoMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean


        CopiaProdutoMDB = False

        Dim cn As SqlClient.SqlConnection = Nothing
        Dim cn2 As SqlClient.SqlConnection = Nothing

        Try

            ' CDbl requires Loja to be numeric; otherwise it throws, and the outer Catch returns
            ' False. For example, "0012" is displayed as 12.
            btnAguarde.Text = "Copiando produtos loja " & CDbl(Loja)

            Dim SQL As String = String.Empty

            Dim ContProduto As Integer
            Dim TotalReg As Integer

            Dim Campos As String


            Application.DoEvents()

            ' The same column list is used as both the INSERT target list and the SELECT list, so
            ' the columns line up by position.
            Campos = ComCLS.PreparaCamposInsert(Config.ConexaoDadosLocal, "Estoque", False, False)

            'preciso ler estoque da loja para for each e fazer insert no mdb
            cn = New SqlClient.SqlConnection(Config.ConexaoDados)
            cn.Open()

            ' Loja is concatenated without quotes, so it must be a numeric literal for this query
            ' to run.
            Dim cmdaux As New SqlCommand("SELECT * FROM [Estoque] WHERE Loja = " & Loja & " ORDER BY [Código Produto]", cn)
            Dim drAux As SqlDataReader
            drAux = cmdaux.ExecuteReader()

            cn2 = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            cn2.Open()

            Dim ds As New DataSet

            ' This second query with the same filter only supplies TotalReg for the "n of total"
            ' progress text; the reader above drives the loop.
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE Loja = " & Loja & " ORDER BY [Código Produto]", False, True)

            ContProduto = 0
            TotalReg = ds.Tables(0).Rows.Count

            Do While drAux.Read()

                Try

                    ContProduto = ContProduto + 1

                Catch ex As Exception

                End Try

                Try


                    ' The target uses the four-part name [Arquivo]...[Estoque], with the file name
                    ' acting as the server name. The source is the Estoque table on
                    ' ServidorDados/BancoDados, matched by product code and store.
                    SQL = "INSERT INTO [" & Arquivo & "]...[Estoque] (" & Campos & ") SELECT " & Campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Estoque] WHERE [Código Produto] = " & drAux("Código Produto") & " AND [Loja] = " & drAux("Loja")

                Catch ex As Exception

                End Try

                Try
                    btnAguarde.Text = "Copiando produto " & ContProduto & " de " & TotalReg
                Catch ex As Exception

                End Try

                ' The insert needs the second connection because the open SqlDataReader keeps cn
                ' busy until it is closed.
                Dim cmd2 As New SqlCommand(SQL, cn2)

                ' A failed insert is not caught inside the loop; it jumps to the outer Catch,
                ' which shows the message and returns False with the table partly filled.
                cmd2.ExecuteNonQuery()

                Try
                    ' Yielding to the message loop lets the progress caption repaint during a long
                    ' copy.
                    Application.DoEvents()
                Catch ex As Exception

                End Try
            Loop

            Try
                ds.Dispose()
            Catch ex As Exception

            End Try

            Try
                ' The connections are closed here and again in Finally; calling Close on an
                ' already closed SqlConnection does not throw.
                cn.Close()
            Catch ex As Exception

            End Try

            Try
                cn2.Close()
            Catch ex As Exception

            End Try


            CopiaProdutoMDB = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            If cn IsNot Nothing Then cn.Close()
            If cn2 IsNot Nothing Then cn2.Close()

        End Try

    End Function

    ''' <summary>
    ''' Follows the same key-by-key copy pattern as CopiaProdutoMDB, applied to the Composições
    ''' table for the store.
    ''' </summary>
    Private Function CopiaComposicaoMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean


        CopiaComposicaoMDB = False

        Dim cn As SqlClient.SqlConnection = Nothing
        Dim cn2 As SqlClient.SqlConnection = Nothing

        Try

            btnAguarde.Text = "Copiando composicoes loja " & CDbl(Loja)

            Dim SQL As String

            Dim ContProduto As Integer
            Dim TotalReg As Integer

            Dim Campos As String


            Application.DoEvents()

            ' The column list is read from the local Composições table and reused on both sides of
            ' each INSERT ... SELECT.
            Campos = ComCLS.PreparaCamposInsert(Config.ConexaoDadosLocal, "Composições", False, False)

            'preciso ler estoque da loja para for each e fazer insert no mdb
            cn = New SqlClient.SqlConnection(Config.ConexaoDados)
            cn.Open()

            Dim cmdaux As New SqlCommand("SELECT * FROM [Composições] WHERE Loja = " & Loja & " ORDER BY [Contador]", cn)
            Dim drAux As SqlDataReader
            drAux = cmdaux.ExecuteReader()

            cn2 = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            cn2.Open()

            Dim ds As New DataSet

            ' This query is used only to obtain the row count for the progress text.
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Composições] WHERE Loja = " & Loja & " ORDER BY [Contador]", False, True)

            ContProduto = 0
            TotalReg = ds.Tables(0).Rows.Count

            Do While drAux.Read()

                Try

                    ContProduto = ContProduto + 1

                Catch ex As Exception

                End Try

                Try


                    ' Each row is identified by Contador and Loja and copied from the central
                    ' Composições table into the linked .mdb.
                    SQL = "INSERT INTO [" & Arquivo & "]...[Composições] (" & Campos & ") SELECT " & Campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Composições] WHERE [Contador] = " & drAux("Contador") & " AND [Loja] = " & drAux("Loja")

                Catch ex As Exception

                End Try

                Try
                    btnAguarde.Text = "Copiando composicao " & ContProduto & " de " & TotalReg
                Catch ex As Exception

                End Try

                Dim cmd2 As New SqlCommand(SQL, cn2)

                ' An exception here stops the loop and makes the function return False through the
                ' outer Catch.
                cmd2.ExecuteNonQuery()

                Try
                    Application.DoEvents()
                Catch ex As Exception

                End Try
            Loop

            Try
                ds.Dispose()
            Catch ex As Exception

            End Try

            Try
                cn.Close()
            Catch ex As Exception

            End Try

            Try
                cn2.Close()
            Catch ex As Exception

            End Try


            CopiaComposicaoMDB = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            If cn IsNot Nothing Then cn.Close()
            If cn2 IsNot Nothing Then cn2.Close()

        End Try

    End Function

    ''' <summary>
    ''' Follows the same key-by-key copy pattern, applied to the Grupo Subgrupo table for the store;
    ''' it is the last table filled before the link is dropped.
    ''' </summary>
    Private Function CopiaSubgrupoMDB(ByVal Arquivo As String, ByVal Loja As String) As Boolean


        CopiaSubgrupoMDB = False

        Dim cn As SqlClient.SqlConnection = Nothing
        Dim cn2 As SqlClient.SqlConnection = Nothing

        Try

            btnAguarde.Text = "Copiando grupos loja " & CDbl(Loja)

            Dim SQL As String

            Dim ContProduto As Integer
            Dim TotalReg As Integer

            Dim Campos As String


            Application.DoEvents()

            ' The column list is read from the local Grupo Subgrupo table and reused on both sides
            ' of each INSERT ... SELECT.
            Campos = ComCLS.PreparaCamposInsert(Config.ConexaoDadosLocal, "Grupo Subgrupo", False, False)

            'preciso ler estoque da loja para for each e fazer insert no mdb
            cn = New SqlClient.SqlConnection(Config.ConexaoDados)
            cn.Open()

            Dim cmdaux As New SqlCommand("SELECT * FROM [Grupo Subgrupo] WHERE Loja = " & Loja & " ORDER BY [Código]", cn)
            Dim drAux As SqlDataReader
            drAux = cmdaux.ExecuteReader()

            cn2 = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            cn2.Open()

            Dim ds As New DataSet

            ' This query is used only to obtain the row count for the progress text.
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Grupo Subgrupo] WHERE Loja = " & Loja & " ORDER BY [Código]", False, True)

            ContProduto = 0
            TotalReg = ds.Tables(0).Rows.Count

            Do While drAux.Read()

                Try

                    ContProduto = ContProduto + 1

                Catch ex As Exception

                End Try

                Try


                    ' Each row is identified by Código and Loja and copied from the central Grupo
                    ' Subgrupo table into the linked .mdb.
                    SQL = "INSERT INTO [" & Arquivo & "]...[Grupo Subgrupo] (" & Campos & ") SELECT " & Campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Grupo Subgrupo] WHERE [Código] = " & drAux("Código") & " AND [Loja] = " & drAux("Loja")

                Catch ex As Exception

                End Try

                Try
                    btnAguarde.Text = "Copiando grupo " & ContProduto & " de " & TotalReg
                Catch ex As Exception

                End Try

                Dim cmd2 As New SqlCommand(SQL, cn2)

                ' An exception here stops the loop and makes the function return False through the
                ' outer Catch.
                cmd2.ExecuteNonQuery()

                Try
                    Application.DoEvents()
                Catch ex As Exception

                End Try
            Loop

            Try
                ds.Dispose()
            Catch ex As Exception

            End Try

            Try
                cn.Close()
            Catch ex As Exception

            End Try

            Try
                cn2.Close()
            Catch ex As Exception

            End Try


            ' True is reached only after the reader has been read to the end and both connections
            ' have been closed.
            CopiaSubgrupoMDB = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            If cn IsNot Nothing Then cn.Close()
            If cn2 IsNot Nothing Then cn2.Close()

        End Try

    End Function


#End Region

#End Region

End Class
