' Builds a support copy of the local SQL Server database and packs it into a zip file. At load,
' every user table is listed unchecked in CheckedListBox1. On Copy, CopiaSuporteBD attaches a
' database named Suporte from template MDF/LDF files and copies the checked tables into it, with
' some tables limited to the txtData1–txtData2 period. It then detaches Suporte, gathers .ini
' files next to it and zips the folder. The Cancel button only raises CancelaCopiaBD, which the
' copy loop checks before each table; Application.DoEvents inside the loop is what lets that click
' be handled mid-copy.
Option Explicit On

Imports DevExpress.UserSkins
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util.Conversoes.Converters

Public Class FRM_Suporte_Copia_Banco_Dados

#Region "Variaveis Globais "
    ''' <summary>
    ''' Set by btCancelar_Click and cleared by CopiaSuporteBD at its start and again each time the
    ''' loop handles it, so one click causes exactly one "cancel?" prompt.
    ''' </summary>
    Private CancelaCopiaBD As Boolean
#End Region

#Region "EVENTOS DO FORM"
    ' ****************************************************************
    ' EVENTOS DO FORM
    ' ****************************************************************
    Private Sub Frm_Renomeia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' PageLoad reports its own errors, so a False result here just closes the form without
            ' further messages.
            If PageLoad() = False Then
                Me.Close() : Exit Sub
            End If
        Catch eLoad As Exception
        End Try
    End Sub
    Private Sub Frm_Renomeia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' The same KeyDown also reaches FRM_Bloqueio2_KeyDown, which closes the form on Escape
            ' as well.
            If e.KeyCode = Keys.Escape Then Me.Close() : e.Handled = False : Exit Sub
        Catch eLoad As Exception
        End Try
    End Sub
#End Region


#Region "pageload da tela"
    ' ****************************************************************
    ' PAGE LOAD DA TELA
    ' ****************************************************************
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' These labels are stored before any work so that MontaMsgErro/MontaInsertErro calls
            ' made later on this screen run with this screen's names set.
            ClasseFuncoesGerais.FormularioProgramaErro = "Copiar Banco para Suporte"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Ferramentas"

            ' Both dates default to today, so copying without editing them limits the
            ' date-filtered tables to the current day.
            txtData1.Text = Now.ToShortDateString
            txtData2.Text = Now.ToShortDateString

            ' PageLoad succeeds only if the table list loaded; otherwise the Load handler closes
            ' the form.
            If ModoCarregamentoGrade() = False Then Exit Function
            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "carrega grade e campos a atualizar dentro da tabela"
    ' ****************************************************************
    ' CARREGA GRADE E CAMPOS A ATUALIZAR DENTRO DA TABELA
    ' ****************************************************************
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            Dim dsTabelas As New DataSet
            Dim pQuery As String
            Dim i As Integer

            ' Type 'U' selects user tables only; ORDER BY NAME fixes the list order, which is also
            ' the order tables are copied in.
            pQuery = "SELECT NAME FROM sysobjects WHERE type='U' ORDER BY NAME"
            dsTabelas = ComCLS.RetornaDataSet(configuracoes.Config.ConexaoDadosLocal, pQuery, False, True)

            For i = 0 To dsTabelas.Tables(0).Rows.Count - 1
                ' Rows with a NULL name are skipped; each table starts unchecked.
                If IsDBNull(dsTabelas.Tables(0).Rows(i).Item("NAME")) = False Then
                    CheckedListBox1.Items.Add(dsTabelas.Tables(0).Rows(i).Item("NAME"), False)
                End If
            Next

            ModoCarregamentoGrade = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "fechamento da tela"
    ' ****************************************************************
    ' FECHAMENTO DA TELA
    ' ****************************************************************
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then FechaTela() : e.Handled = False : Exit Sub
        Catch eLoad As Exception
        End Try
    End Sub
    Private Sub FechaTela()
        Try
            Me.Close()

        Catch eLoad As Exception
        End Try
    End Sub
#End Region

#Region "botoes"
    ' ****************************************************************
    ' BOTOES
    ' ****************************************************************
    Private Sub PbMenuMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub PbMenuDesmarcaTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub PbMenuCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "COPIA SUPORTE"
    Private Function CopiaSuporteBD() As Boolean
        CopiaSuporteBD = False
        Dim pQuery As String
        Dim ds As DataTable
        Dim DestinationConnectionString As String
        Dim i As Integer
        Dim rTabelas As DataRow
        Dim sInsert, sInsert2 As String
        Dim bIdentityInsert As Boolean
        Try

            ' The period is validated first, so an invalid date range stops the copy before any
            ' file or database is touched.
            If ComCLS.VerificaPeriodoValido(txtData1.Text, txtData2.Text) = False Then Exit Function

            If CheckedListBox1.CheckedItems.Count = 0 Then
                MontaMsgBoxLocal("Escolha alguma tabela do banco de dados !", 2, configuracoes.Config.paf_nome)
                CheckedListBox1.Focus()
                Exit Function
            End If

            ' Inputs are locked while copying; the Finally block unlocks them on every exit path,
            ' including the early Exit Function calls below.
            CancelaCopiaBD = False
            btCancelar.Visible = True
            btnMenuCopiar.Enabled = False
            btnMenuMarcarTodos.Enabled = False
            btnMenuDesmarcarTodas.Enabled = False
            txtData1.Enabled = False
            txtData2.Enabled = False

            progressBarControl3.Value = 0
            progressBarControl3.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait cursor and progress bar repaint before the long file and SQL work
            ' starts.
            Application.DoEvents()

            Dim DirName As String = "C:\Ms\MisterChefNet\Dados\Suporte\"
            If IO.Directory.Exists(DirName) = False Then
                IO.Directory.CreateDirectory(DirName)
            End If

            ' Points at database Suporte on the same server with the same credentials as the local
            ' connection. Pooling is off, so closing a connection releases it on the server, which
            ' sp_detach_db needs.
            DestinationConnectionString = "data source=" & configuracoes.Config.ServidorDadosLocal & ";database=Suporte; UID=" & configuracoes.Config.UsuarioDadosLocal & "; pwd=" & configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"
            ' If a Suporte database is already attached, it is detached first so its files can be
            ' deleted and replaced; the 'TRUE' argument makes sp_detach_db skip UPDATE STATISTICS.
            If TestaConexaoLocal(DestinationConnectionString) = True Then
                If DBUtil.QueryExecuteBD(configuracoes.Config.ConexaoDadosLocal, "sp_detach_db 'Suporte','TRUE'", False, True, False) = False Then
                    MontaMsgBoxLocal("Erro ao desatachar banco Suporte !", 3, configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If

            ' Old files are deleted because the two-argument IO.File.Copy below throws when the
            ' target already exists.
            If IO.File.Exists(DirName & "MISTERCHEFNET.MDF") = True Then
                IO.File.Delete(DirName & "MISTERCHEFNET.MDF")
            End If
            If IO.File.Exists(DirName & "MISTERCHEFNET_log.LDF") = True Then
                IO.File.Delete(DirName & "MISTERCHEFNET_log.LDF")
            End If

            ' Suporte always starts from the template files in the Original folder. If either file
            ' is missing the copy stops, and the Finally block restores the UI.
            If IO.File.Exists("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET.MDF") = True Then
                IO.File.Copy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET.MDF", DirName & "MISTERCHEFNET.MDF")
            Else
                MontaMsgBoxLocal("O arquivo de banco de dados original nao foi encontrado !", 3, configuracoes.Config.paf_nome)
                Exit Function
            End If
            If IO.File.Exists("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET_log.LDF") = True Then
                IO.File.Copy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET_log.LDF", DirName & "MISTERCHEFNET_log.LDF")
            Else
                MontaMsgBoxLocal("O arquivo de log do banco de dados original não foi encontrado!", 3, configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' After this attach, DestinationConnectionString can open Suporte.
            If DBUtil.AtacharSQL("Suporte", DirName & "MISTERCHEFNET.MDF", DirName & "MISTERCHEFNET_log.LDF") = False Then
                MontaMsgBoxLocal("Erro ao atachar Suporte !", 3, configuracoes.Config.paf_nome)
                Exit Function
            End If

            pQuery = ""
            ' All foreign keys in Suporte are switched off so tables can be emptied and filled in
            ' alphabetical order, whatever their dependencies.
            pQuery = "SELECT Constraint_Name, Constraint_Type, Table_Name FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS WHERE Constraint_Type = 'FOREIGN KEY' ORDER BY Table_Name"
            ds = ComCLS.GetDataTable(DestinationConnectionString, pQuery, True)
            For Each rTabelas In ds.Rows
                pQuery = "ALTER TABLE [" & rTabelas("Table_Name").ToString & "] NOCHECK CONSTRAINT [" & rTabelas("Constraint_Name").ToString & "]"
                QueryExecuteBD(DestinationConnectionString, pQuery, False)
            Next

            ' The loop runs over every item, not only checked ones, so the progress bar reflects
            ' position in the full list.
            For i = 0 To CheckedListBox1.Items.Count - 1
                ' Highlights the current table so the user sees the progress.
                CheckedListBox1.SelectedIndex = i

                ' The flag is cleared on both answers. Answering No resumes with this table; Yes
                ' exits, leaving Suporte attached and unfinished.
                If CancelaCopiaBD = True Then
                    If MontaMsgBoxLocal("Cancelar rotina ?", 5, configuracoes.Config.paf_nome) = vbNo Then
                        CancelaCopiaBD = False
                    Else
                        CancelaCopiaBD = False
                        Exit Function
                    End If
                End If

                ' Every checked item before index i has already been unchecked, either copied or
                ' skipped. So when item i is checked, CheckedItems(0) is item i, and the code
                ' below relies on that to name the table.
                If CheckedListBox1.GetItemChecked(i) = True Then
                    bIdentityInsert = False
                    ' bIdentityInsert is cleared before the call and read afterwards to decide
                    ' whether explicit identity values must be allowed; sInsert is the column list
                    ' for this table.
                    sInsert = ComCLS.PreparaCamposInsert(configuracoes.Config.ConexaoDadosLocal, CheckedListBox1.CheckedItems(0), True, bIdentityInsert)
                    Select Case CheckedListBox1.CheckedItems(0).ToString
                        ' These three tables are unchecked without DELETE or INSERT, so Suporte
                        ' keeps whatever rows the template files hold for them.
                        Case "IBGE Municipio", "IBGE UF", "Mega_b"
                            CheckedListBox1.SetItemChecked(i, False)
                            GoTo ProximaTabela
                    End Select
                    ' The target is emptied first, so a table is replaced rather than appended to.
                    pQuery = " DELETE FROM [Suporte].dbo.[" & CheckedListBox1.CheckedItems(0) & "]"
                    QueryExecuteBD(DestinationConnectionString, pQuery, False)

                    pQuery = ""
                    ' IDENTITY_INSERT is put in the same batch as the INSERT, so source identity
                    ' values are kept.
                    If bIdentityInsert = True Then
                        pQuery = pQuery + "SET IDENTITY_INSERT [Suporte].dbo.[" & CheckedListBox1.CheckedItems(0) & "] ON"
                    End If

                    sInsert2 = sInsert
                    ' For this table only the SELECT list is changed: NULL tax columns become 0,
                    ' while the target column list stays sInsert. The brackets keep matches exact;
                    ' for example "[VALORPIS]" does not match inside "[ALIQVALORPIS]".
                    If CheckedListBox1.CheckedItems(0) = "Pedidos Compras Entregues" Then
                        sInsert2 = sInsert.Replace("[VALORCOFINS]", "ISNULL([VALORCOFINS], 0)")
                        sInsert2 = sInsert2.Replace("[BASECALCCOFINS]", "ISNULL([BASECALCCOFINS], 0)")
                        sInsert2 = sInsert2.Replace("[ALIQVALORCOFINS]", "ISNULL([ALIQVALORCOFINS], 0)")
                        sInsert2 = sInsert2.Replace("[ALIQPERCOFINS]", "ISNULL([ALIQPERCOFINS], 0)")
                        sInsert2 = sInsert2.Replace("[VALORPIS]", "ISNULL([VALORPIS], 0)")
                        sInsert2 = sInsert2.Replace("[BASECALCPIS]", "ISNULL([BASECALCPIS], 0)")
                        sInsert2 = sInsert2.Replace("[ALIQVALORPIS]", "ISNULL([ALIQVALORPIS], 0)")
                        sInsert2 = sInsert2.Replace("[ALIQPERPIS]", "ISNULL([ALIQPERPIS], 0)")
                    End If

                    ' A cross-database INSERT…SELECT run on the Suporte connection, reading from
                    ' BancoDadosLocal on the same server, so rows never pass through this program.
                    pQuery = pQuery + " INSERT INTO [Suporte].dbo.[" & CheckedListBox1.CheckedItems(0) & "] (" & sInsert & ") SELECT " & sInsert2 & " FROM [" & configuracoes.Config.BancoDadosLocal & "].dbo.[" & CheckedListBox1.CheckedItems(0) & "]"

                    Select Case CheckedListBox1.CheckedItems(0).ToString
                        ' For these tables only rows whose [Data Caixa] lies in the chosen period,
                        ' ends included, are copied; tables not named in this Select are copied
                        ' whole.
                        Case "Caixa", "Cartões Pagos", "Comissões", "Contas Canceladas", "Contra Vales Emitidos", "Descontos", "Diferenças de Caixa", "Fechamentos Recebidos", "Pedidos Cancelados", "Produto", "Contas Reimpressas"
                            pQuery = pQuery + " WHERE [Data Caixa] >= " & crtData(txtData1.Text) & " AND [Data Caixa] <= " & crtData(txtData2.Text)
                        ' These tables filter on a date-time column, so the bounds cover whole
                        ' days. With both dates on the same day, the range runs from 00:00:00 to
                        ' 23:59:59 of that day.
                        Case "Conciliação de Caixa", "Fechamento de Caixa"
                            pQuery = pQuery + " WHERE [Data/Hora Abertura] >= " & Formata_DataRelatorios_Dados_ST(txtData1.Text, "00:00:00") & " AND [Data/Hora Abertura] <= " & Formata_DataRelatorios_Dados_ST(txtData2.Text, "23:59:59")
                        Case Else
                    End Select

                    ' Only for the table named Combo is IDENTITY_INSERT switched back off, inside
                    ' the same batch.
                    If CheckedListBox1.CheckedItems(0) = "Combo" Then
                        pQuery = pQuery + "SET IDENTITY_INSERT [Suporte].dbo.[" & CheckedListBox1.CheckedItems(0) & "] OFF"
                    End If

                    ' Unchecking on success keeps the CheckedItems(0) rule true for later items.
                    ' On failure the copy stops, leaving the remaining tables checked and Suporte
                    ' attached.
                    If QueryExecuteBD(DestinationConnectionString, pQuery, False) = True Then
                        CheckedListBox1.SetItemChecked(i, False)
                    Else
                        MontaMsgBoxLocal("Erro ao inserir os dados da tabela " & CheckedListBox1.CheckedItems(0) & " !", 3, configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If

' Skipped tables jump here so progress still advances. The value is (i + 1) / Items.Count * 100;
' for example, i = 9 with 40 tables gives 25.
ProximaTabela:
                Try
                    progressBarControl3.Value = ((CDbl(i + 1) / CDbl(CheckedListBox1.Items.Count)) * 100)
                    Application.DoEvents()
                Catch exProgress As Exception
                End Try
            Next

            ' The keys are switched back on WITH CHECK, so SQL Server validates the copied rows
            ' against them. The result of each ALTER is not checked.
            pQuery = "SELECT Constraint_Name, Constraint_Type, Table_Name FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS WHERE Constraint_Type = 'FOREIGN KEY' ORDER BY Table_Name"
            ds = ComCLS.GetDataTable(DestinationConnectionString, pQuery, True)
            For Each rTabelas In ds.Rows
                pQuery = "ALTER TABLE [" & rTabelas("Table_Name").ToString & "] WITH CHECK CHECK CONSTRAINT [" & rTabelas("Constraint_Name").ToString & "]"
                QueryExecuteBD(DestinationConnectionString, pQuery, False)
            Next

            ' Detaching closes Suporte's files so they can be zipped; if it fails, no zip is made.
            If DBUtil.QueryExecuteBD(configuracoes.Config.ConexaoDadosLocal, "sp_detach_db 'Suporte','TRUE'", False, True, False) = False Then
                MontaMsgBoxLocal("Erro ao desatachar banco Suporte !", 3, configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Each .ini is replaced in the Suporte folder when the source exists; a missing source
            ' file is skipped silently.
            If IO.File.Exists(DirName & "MisterChefNet.ini") = True Then
                IO.File.Delete(DirName & "MisterChefNet.ini")
            End If
            If IO.File.Exists("C:\Ms\MisterChefNet\MisterChefNet.ini") = True Then
                IO.File.Copy("C:\Ms\MisterChefNet\MisterChefNet.ini", DirName & "MisterChefNet.ini")
            End If

            If IO.File.Exists(DirName & "Terminais.ini") = True Then
                IO.File.Delete(DirName & "Terminais.ini")
            End If
            If IO.File.Exists("C:\Ms\MisterChefNet\Terminais.ini") = True Then
                IO.File.Copy("C:\Ms\MisterChefNet\Terminais.ini", DirName & "Terminais.ini")
            End If

            If IO.File.Exists(DirName & "TerminaisAtalhos.ini") = True Then
                IO.File.Delete(DirName & "TerminaisAtalhos.ini")
            End If
            If IO.File.Exists("C:\Ms\MisterChefNet\TerminaisAtalhos.ini") = True Then
                IO.File.Copy("C:\Ms\MisterChefNet\TerminaisAtalhos.ini", DirName & "TerminaisAtalhos.ini")
            End If

            If IO.File.Exists(DirName & "RF.ini") = True Then
                IO.File.Delete(DirName & "RF.ini")
            End If
            If IO.File.Exists("C:\Ms\MisterChefNet\RF.ini") = True Then
                IO.File.Copy("C:\Ms\MisterChefNet\RF.ini", DirName & "RF.ini")
            End If

            ' Every .ini from the Setores folder is placed flat in the Suporte folder; a name that
            ' matches an earlier file replaces it.
            If IO.Directory.Exists("C:\Ms\Comandas\Setores\") = True Then
                Dim MyDir As New System.IO.DirectoryInfo("C:\Ms\Comandas\Setores\")
                Dim MyFiles() As System.IO.FileInfo
                MyFiles = MyDir.GetFiles("*.ini")
                For Each tFileInfo As System.IO.FileInfo In MyFiles
                    If IO.File.Exists(DirName & tFileInfo.Name) = True Then
                        IO.File.Delete(DirName & tFileInfo.Name)
                    End If
                    IO.File.Copy("C:\Ms\Comandas\Setores\" & tFileInfo.Name, DirName & tFileInfo.Name)
                Next
            End If

            ' The whole Suporte folder is zipped into BancoSuporte.zip inside that same folder.
            If ZipHelper.ZipaArquivo(DirName, "BancoSuporte.zip", DirName, Nothing, True, Nothing) = False Then
                MontaMsgBoxLocal("Erro ao zipar arquivos !", 3, configuracoes.Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            MontaMsgBoxLocal("Banco copiado para o diretorio C:\Ms\MisterChefNet\Dados\Suporte\BancoSuporte.zip", 1, configuracoes.Config.paf_nome)
            CopiaSuporteBD = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on success, early exit or exception, returning the form to its idle state.
            btCancelar.Visible = False
            btnMenuCopiar.Enabled = True
            btnMenuMarcarTodos.Enabled = True
            btnMenuDesmarcarTodas.Enabled = True
            txtData1.Enabled = True
            txtData2.Enabled = True
            progressBarControl3.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancelar.Click
        Try
            ' Only raises the flag; the copy loop reads it before processing the next table.
            CancelaCopiaBD = True
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "FECHAMENTO DA TELA"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarTodas.ItemClick
        Try
            Dim pCont As Integer
            ' Unchecks every table, including ones left checked after a failed or cancelled copy.
            For pCont = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemChecked(pCont, False)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuMarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodos.ItemClick
        Try
            Dim pCont As Integer
            ' Checks every table. The three tables skipped inside CopiaSuporteBD are still left as
            ' they are in the template.
            For pCont = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemChecked(pCont, True)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCopiar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCopiar.ItemClick
        Try
            ' The Boolean result is ignored; CopiaSuporteBD shows its own messages for each
            ' outcome.
            CopiaSuporteBD()
        Catch ex As Exception
        End Try
    End Sub
End Class
