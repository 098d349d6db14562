' Imports employee records and their access rows for the configured store. The load handler starts
' a timer, and its first tick downloads zip files over FTP into a local folder, unpacks each
' LJ*.zip into an Access file of the same base name and links each database to the SQL server. For
' each linked file, ImportaFuncionarioSQL and then ImportaAcessoSQL clear this store's rows and
' copy rows server-side through the link; afterwards the link is dropped and the file deleted. The
' ArmazenaFechaFRM flag gates closing, so the form stays open until the import path or CloseFRM
' sets it.
Imports MisterChefNet.Fuctions
Imports System.Data.DataTable
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Collections.ArrayList
Imports System.IO
Imports ACTIVEZIPLib
Imports System.Data.OleDb

Public Class FRM_Importa_Cadastro_Funcionario
    Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Set to True just before a deliberate Close; the Closing handler cancels every close while it
	''' is False.
	''' </summary>
	Private ArmazenaFechaFRM As Boolean

	Private Sub FRM_Importacao_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try

			PbAguarde.Visible = True
			' The import runs from the timer's first tick rather than here, so the form and its
			' progress image can paint before the blocking work starts.
			Timer1.Enabled = True


		Catch ex As Exception


		End Try
	End Sub

	Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		Try
			' Disabled first so the import runs only once; the DoEvents calls inside the import
			' would otherwise let a later tick start it again.
			Timer1.Enabled = False

			' PageLoadFRM leaves its result False on every path, so the form closes once the
			' import attempt ends, whether it succeeded or not.
			If PageLoadFRM() = False Then
				ArmazenaFechaFRM = True
				Me.Close()
			End If

		Catch ex As Exception
		End Try

	End Sub

	Private Function PageLoadFRM() As Boolean
		PageLoadFRM = False

		UsarCLS.RotinaErro = "PageLoadFRM"
		Try
			UsarCLS.FormularioProgramaErro = "Importacao de Cadadastro de Clientes"
			UsarCLS.ExeProgramaErro = "Mister Chef Office"

			If (CarregaArquivoImporta() = True) Then
				PageLoadFRM = False
				Exit Function
			End If

			PageLoadFRM = False

		Catch ex As Exception

			UsarCLS.MontaMsgErro(ex.Message, True)
			UsarCLS.MontaInsertErro(ex.Message)
		End Try
	End Function

	Private Function CarregaArquivoImporta() As Boolean
		' True only when the inner block reaches its end; each Exit Function after a failed step
		' leaves it False, and the outer Finally still hides the progress image and restores the
		' cursor.
		CarregaArquivoImporta = False

		UsarCLS.RotinaErro = "CarregaArquivoImporta1"
		Try
			Dim blnImportado As Boolean


			'Extrai Arquivo Unico
			Dim objArquivo As System.IO.FileInfo
			Dim DiretorioArquivo As String

			Dim objDir As System.IO.DirectoryInfo

			Try

				Me.PbAguarde.Visible = True
				Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

				Dim objInternet As New ClassesMisterChefNet.ClassesInternet()

				DiretorioArquivo = "C:\Ms\MisterChefNet\Dados\Cadastros\Funcionarios\Recebidos\"

				objInternet.VerificaCaminho(DiretorioArquivo)

				' The loops below do not depend on the download result: they process whatever LJ
				' files the folder holds. The remote folder is Licenca_DiretorioSite, then the
				' store number, then Funcionarios.
				blnImportado = False
				' Baixa arquivos de funcionarios somente desta empresa
				If (objInternet.DownloadFileFTP(DiretorioArquivo, _
												Licenca_DiretorioSite & "/" & UsarCLS.CDblMister(UsarCLS.ConfigLoja) & "/Funcionarios", _
											  UsarCLS.ConfigEnderecoFTP, _
											  UsarCLS.ConfigUsuarioFTP, _
											   UsarCLS.ConfigPaswordFTP, _
											   "*.zip", _
											   False, True, True)) Then
				End If

				Me.PbAguarde.Visible = False
				Application.DoEvents()

				objDir = New System.IO.DirectoryInfo(DiretorioArquivo)

				' Each zip is unpacked to an .mdb with the same base name, e.g. LJ01.zip gives
				' LJ01.mdb. The zip is deleted only after a successful extraction, so a failed one
				' stays in the folder and is picked up again next run.
				For Each objArquivo In objDir.GetFiles("LJ*.zip")
					If (FuncoesDados.ZipExtrairArquivo(Me.AxActiveZip1, DiretorioArquivo, objArquivo.Name, DiretorioArquivo, Mid(objArquivo.Name, 1, Len(objArquivo.Name) - 4) & ".mdb", FuncoesDados.ConfigSenhaZip) = False) Then
						MontaMsgBox("Erro ao extrair arquivo " & objArquivo.Name, 3, UsarCLS.paf_nome)
					Else
						If System.IO.File.Exists(DiretorioArquivo & objArquivo.Name) Then
							System.IO.File.Delete(DiretorioArquivo & objArquivo.Name)
						End If
					End If
				Next objArquivo

				' Each database goes through every step before the next one starts: link,
				' validate, import employees, import access, unlink, delete. A failure at any step
				' ends the whole routine, leaving that .mdb and any later ones in the folder.
				For Each objArquivo In objDir.GetFiles("LJ*.mdb")

					' Errors here are swallowed, so the steps below run whether or not this call
					' succeeds.
					Try
						' //DesligaLink
						Call UsarCLS.linkedDelete(DiretorioArquivo & objArquivo.Name, UsarCLS.ConexaoMDB, False)

					Catch ex As Exception
					End Try

					' //Adiciona Link
					If (UsarCLS.linkedMdbInsert(UsarCLS.ConexaoMDB, DiretorioArquivo & objArquivo.Name, DiretorioArquivo & objArquivo.Name) = False) Then
						MontaMsgBox("Erro ao tentar fazer link com o arquivo.mdb !", 3, UsarCLS.paf_nome)
						Exit Function
					End If

					If (UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoMDB) = False) Then
						MontaMsgBox("Erro ao tentar fazer link com servidor !", 3, UsarCLS.paf_nome)
						Exit Function
					End If

					' The full path is passed because the import queries use it both as the Jet
					' data source and as the linked server name in their four-part names.
					If (ImportaFuncionarioSQL(DiretorioArquivo & objArquivo.Name) = False) Then
						MontaMsgBox("Erro ao importar funcionarios !", 3, UsarCLS.paf_nome)
						Exit Function
					End If

					If (ImportaAcessoSQL(DiretorioArquivo & objArquivo.Name) = False) Then
						MontaMsgBox("Erro ao importar acesso dos funcionarios !", 3, UsarCLS.paf_nome)
						Exit Function
					End If

					Try
						' //DesligaLink
						Call UsarCLS.linkedDelete(DiretorioArquivo & objArquivo.Name, UsarCLS.ConexaoMDB, False)


					Catch ex As Exception

					End Try

					' Deleted only after both imports succeed, so a fully imported file is not
					' processed again on the next run.
					If (System.IO.File.Exists(DiretorioArquivo & objArquivo.Name)) Then
						System.IO.File.Delete(DiretorioArquivo & objArquivo.Name)
					End If

					blnImportado = True

				Next objArquivo

				' The success message appears only if at least one database went through every
				' step.
				If (blnImportado) Then
					MontaMsgBox("Importação concluída com sucesso !", 1, "Mister Cher.net")
				End If

				CarregaArquivoImporta = True

			Catch ex As Exception
				UsarCLS.MontaMsgErro(ex.Message, True)
				UsarCLS.MontaInsertErro(ex.Message)
			End Try

		Finally
			Me.PbAguarde.Visible = False
			Me.Cursor = System.Windows.Forms.Cursors.Default

		End Try

	End Function
	Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Try
			CloseFRM()
		Catch ex As Exception
		End Try
	End Sub

	Private Sub CloseFRM()
		Try
			ArmazenaFechaFRM = True
			Me.Close()
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Keeps every group expanded after the grouping of the grid changes.
	''' </summary>
	Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
		Try
			GridView1.ExpandAllGroups()
		Catch ex As Exception
		End Try
	End Sub

    Function ImportaFuncionarioSQL(ByVal Arquivo As String) As Boolean
        ' Appends instead of replacing, so the caller's routine name stays in front, e.g.
        ' CarregaArquivoImporta1ImportaFuncionarioSQL.
        UsarCLS.RotinaErro &= "ImportaFuncionarioSQL"
        Dim TotalRegistros As Int64
        Dim sInsert As String = vbNullString
        Dim SQL As String = ""
        Dim Conn As String = ""
        Dim objData As DataSet
        Dim objConn As System.Data.SqlClient.SqlConnection
        Dim objCmd As System.Data.SqlClient.SqlCommand
        Dim Contador As Int64 = 0
        ImportaFuncionarioSQL = False
        Try

            Me.pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de Funcionários..."
            Me.pbControl3.Visible = True
            Application.DoEvents()

            SQL = "SELECT * FROM [Funcionários] ORDER BY [Código Funcionário]"
            Conn = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Arquivo
            objData = New DataSet

            ' The local DataSet only supplies the key pairs to copy; the row data itself moves
            ' server-side through the linked file in the INSERT below.
            objData = UsarCLS.RetornaDataSetAccess(Conn, SQL)
            ' The same column list is used on both sides of the INSERT ... SELECT, so the Access
            ' table must have every column it names.
            sInsert = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Funcionários")

            objConn = New SqlConnection(UsarCLS.ConexaoMDB)
            objConn.Open()

            TotalRegistros = objData.Tables(0).Rows.Count

            Contador = CLng(0)

            'Deleta dados antigos da tabela de destino
            If (UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "DELETE FROM [Funcionários] WHERE Loja = " & UsarCLS.ConfigLoja, False) = False) Then
                ImportaFuncionarioSQL = False
                Exit Function
            End If

            ' This store's rows were deleted above before any insert. Each insert takes Loja from
            ' the source row, not from ConfigLoja, so rows for other stores in the file are copied
            ' as well.
            For Contador = 0 To (objData.Tables(0).Rows.Count - 1)

                ' Only the key values are parameters; server, database and file path are
                ' concatenated into the statement text.
                SQL = "INSERT INTO  [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Funcionários] (" & sInsert & ") SELECT " & sInsert & " FROM [" & Arquivo & "]...[Funcionários] WHERE [Código Funcionário] = @CodigoFuncionario AND Loja = @Loja"
                objCmd = New System.Data.SqlClient.SqlCommand(SQL, objConn)
                objCmd.Parameters.AddWithValue("@CodigoFuncionario", objData.Tables(0).Rows(Contador).Item("Código Funcionário"))
                objCmd.Parameters.AddWithValue("@Loja", objData.Tables(0).Rows(Contador).Item("Loja"))
                objCmd.ExecuteNonQuery()

				Try
					' Position is a percentage: with 4 rows, the first pass gives (0+1)/4*100 = 25
					' and the last gives 100. An empty table never enters the loop, so the
					' division never sees zero.
					Me.pbControl3.Position = (((Contador + 1) / TotalRegistros) * 100)
				Catch ex As Exception
				End Try

				Try
					System.Windows.Forms.Application.DoEvents()
				Catch ex As Exception
				End Try


			Next Contador


            Try
                objConn.Close()
            Catch ex As Exception

            End Try

            ImportaFuncionarioSQL = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            ' Closes again in case an exception skipped the close above.
            If objConn IsNot Nothing Then objConn.Close()
        End Try

    End Function

	Function ImportaAcessoSQL(ByVal Arquivo As String) As Boolean
		UsarCLS.RotinaErro &= "ImportaAcessoSQL"
		Dim TotalRegistros As Int64
		Dim sInsert As String = vbNullString
		Dim SQL As String = ""
		Dim Conn As String = ""
		Dim objData As DataSet
		Dim objConn As System.Data.SqlClient.SqlConnection
		Dim objCmd As System.Data.SqlClient.SqlCommand
		Dim Contador As Int64 = 0
		ImportaAcessoSQL = False
		Try

			Me.pbControl3.Position = 0
			Me.Text = "Atualizando Tabela de Acessos..."
			Me.pbControl3.Visible = True
			Application.DoEvents()

			' Grouping yields each employee and store pair once, and the INSERT below copies every
			' access row for that pair, e.g. an employee with three access rows is copied by one
			' statement.
			SQL = "SELECT [Código Funcionário], [Loja] FROM [Funcionários Acesso] GROUP BY [Código Funcionário], [Loja] ORDER BY [Código Funcionário]"

			Conn = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Arquivo
			objData = New DataSet

			objData = UsarCLS.RetornaDataSetAccess(Conn, SQL)
			sInsert = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Funcionários Acesso")

			objConn = New SqlConnection(UsarCLS.ConexaoMDB)
			objConn.Open()

			TotalRegistros = objData.Tables(0).Rows.Count

			Contador = CLng(0)

			'Deleta dados antigos da tabela de destino


			If (UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "DELETE FROM [Funcionários Acesso] WHERE Loja = " & UsarCLS.ConfigLoja, False) = False) Then
				ImportaAcessoSQL = False
				Exit Function
			End If

			For Contador = 0 To (objData.Tables(0).Rows.Count - 1)

                SQL = "INSERT INTO [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Funcionários Acesso] (" & sInsert & ") SELECT " & sInsert & " FROM [" & Arquivo & "]...[Funcionários Acesso] WHERE [Código Funcionário] = @CodigoFuncionario AND Loja = @Loja"
                objCmd = New System.Data.SqlClient.SqlCommand(SQL, objConn)
                objCmd.Parameters.AddWithValue("@CodigoFuncionario", objData.Tables(0).Rows(Contador).Item("Código Funcionário"))
                objCmd.Parameters.AddWithValue("@Loja", objData.Tables(0).Rows(Contador).Item("Loja"))
				objCmd.ExecuteNonQuery()

				Try
					' Same percentage as in the employee import, counted over the grouped pairs
					' rather than the raw access rows.
					Me.pbControl3.Position = (((Contador + 1) / TotalRegistros) * 100)
				Catch ex As Exception
				End Try

				Try
					System.Windows.Forms.Application.DoEvents()
				Catch ex As Exception
				End Try


			Next Contador


			Try
				objConn.Close()
			Catch ex As Exception

			End Try

			ImportaAcessoSQL = True

		Catch ex As Exception

			UsarCLS.MontaMsgErro(ex.Message, True)
			UsarCLS.MontaInsertErro(ex.Message)

		Finally
			If objConn IsNot Nothing Then objConn.Close()
		End Try

	End Function

	Private Sub FRM_Importacao_Clientes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		Try
			' Only a close requested through CloseFRM or the timer path gets through; any other
			' close is cancelled.
			If (ArmazenaFechaFRM = True) Then
				e.Cancel = False
			Else

				e.Cancel = True

			End If
		Catch ex As Exception
		End Try

	End Sub

End Class
