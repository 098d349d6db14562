' Lets the user pick a date range, asks OpenECF to generate Cotepe files for it, lists the
' generated files in a grid, and zips the checked rows to send them by e-mail. CotepArquivoDaruma
' validates and confirms the period, turns on Timer1 so MovimentoPBR animates the progress bar,
' and calls OpenECF.CotepeArquivoECF. It then calls CotepeExibeArquivo, which rebuilds ds and dt
' through PreparaDataset and binds the grid. CotepeExibeArquivo also sets CaminhoArz, and the
' e-mail button builds its zip path from it, so a listing must have run (the form load does one)
' before sending.
Imports DevExpress.XtraEditors
Imports System.IO
Imports ClassesSelleRioNet.WTSSelvatra.GeradorMonitor_Vb.ClassesGeral
Imports ClassesSelleRioNet.Configuracoes
Imports SegurancaSelleRio
Imports DevExpress.XtraGrid.Views
Imports system.windows.forms
Imports BelriTiaECF
Imports ClassesSelleRioNet

Public Class FRM_Daruma
    ''' <summary>
    ''' Recreated by PreparaDataset on every listing, so the grid only ever shows rows from the
    ''' latest directory scan.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable
    ''' <summary>
    ''' Scratch row reused for each file added in CotepeExibeArquivo.
    ''' </summary>
    Dim dr As DataRow
    ''' <summary>
    ''' Directory read from the registry by CotepeExibeArquivo; it is also the folder where the
    ''' e-mail zip is written.
    ''' </summary>
    Dim CaminhoArz As String

#Region "Rotinas"

    ''' <summary>
    ''' Closes the form when PageLoadFRM reports failure; otherwise the form opens with today's
    ''' dates and the current file list.
    ''' </summary>
    Private Sub FRM_Daruma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoadFRM() Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        Try
            LimpaTxtTela(True)
            ' Passing False lists files without message boxes, so a missing or unset registry path
            ' at startup just leaves the grid empty.
            CotepeExibeArquivo(False)
            PageLoadFRM = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Both branches stop the timer and zero the progress bar; only True also resets both dates to
    ''' today, so False is used after generation to keep the period the user chose.
    ''' </summary>
    Private Sub LimpaTxtTela(ByVal Data As Boolean)
        Try
            If Data Then
                Timer1.Enabled = False
                ' The short date string converts back to a DateTime, which drops the time of day.
                txtDataFim.DateTime = Now.ToShortDateString
                txtDataInicio.DateTime = Now.ToShortDateString
                pbPorcentagem.Value = 0
            Else
                Timer1.Enabled = False
                pbPorcentagem.Value = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Funções"

#Region "Menu"

    Private Sub PbMenuSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSair.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub pbMenuArquivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuArquivo.Click
        Try
            CotepArquivoDaruma()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnArquivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArquivo.Click
        Try
            CotepArquivoDaruma()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Function CotepArquivoDaruma() As Boolean
        CotepArquivoDaruma = False
        Try

            ' On an invalid period, focus returns to the start date and the function returns False
            ' without touching the device.
            If Not ComCLS.VerificaPeriodoValido(CStr(txtDataInicio.Text), CStr(txtDataFim.Text)) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            Else
                ' The dialog result is converted to a number and compared with vbNo, so any other
                ' answer continues.
                If CDbl(ComCLS.MontaMsgBox("Atenção !!! Será gerado o arquivo COTEPE, não desligue a impressora sob hipótese alguma. Caso desligue a impressora durante este processo, a memória do equipamento pode ser danificada de forma IRREPARÁVEL, continuar ?", 5, "DARUMA")) = vbNo Then CotepArquivoDaruma = False : Exit Function
            End If

            ' Keeps the first six characters and characters 9–10 of the displayed date, so text
            ' shaped dd/MM/yyyy becomes dd/MM/yy; this depends on a 10-character day/month/year
            ' display.
            Dim DataInicio As String = Mid(txtDataInicio.Text, 1, 6) + Mid(txtDataInicio.Text, 9, 2)
            Dim DataFim As String = Mid(txtDataFim.Text, 1, 6) + Mid(txtDataFim.Text, 9, 2)

            ' The timer runs only during generation; the Finally block turns it off on every exit
            ' path, including the early Exit Function calls.
            Timer1.Enabled = True

            ' Both outcomes reset only the progress bar, leaving the chosen dates in place.
            If OpenECF.CotepeArquivoECF(Config.Config_Perifericos_Modelo_ECF, DataInicio, DataFim) Then
                LimpaTxtTela(False)
            Else
                LimpaTxtTela(False)
                ComCLS.MontaMsgBox("Erro ao gerar o arquivo Cotepe !", 3, "DARUMA")
                Exit Function
            End If

            ' Alerta True makes directory problems show their own message before the generic
            ' listing error.
            If CotepeExibeArquivo(True) Then
                ComCLS.MontaMsgBox("Operação realizada com sucesso !", 1, "DARUMA")
            Else
                ComCLS.MontaMsgBox("Erro ao listar os arquivos gerados, confira-os no diretório configurado !", 3, "DARUMA")
                Exit Function
            End If

            CotepArquivoDaruma = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Timer1.Enabled = False
        End Try
    End Function

    ''' <summary>
    ''' Reads the "Path" registry value through OpenECF.ValorRegistryECF, which returns its text in
    ''' OpenECF.RetornoTexto. It then rebuilds the table and adds one row for each file whose name
    ''' starts with "DR". The function returns True even when no files match; in that case the grid
    ''' is not rebound.
    ''' </summary>
    Private Function CotepeExibeArquivo(ByVal Alerta As Boolean) As Boolean
        CotepeExibeArquivo = False
        Dim fi As System.IO.FileInfo
        Try
            Dim Retorno As Boolean = False
            If Not OpenECF.ValorRegistryECF("ECF", Config.Config_Perifericos_Modelo_ECF, "Path") Then
                ' With Alerta False no message appears, but the function still returns False.
                If Alerta Then ComCLS.MontaMsgBox("Erro ao ler diretório para geração do arquivo Cotepe !", 2, "DARUMA") : Exit Function Else : CotepeExibeArquivo = False : Exit Function
            Else
                ' Files are listed from the directory held in the registry value, which must be
                ' non-empty.
                If OpenECF.RetornoTexto <> "" Then CaminhoArz = OpenECF.RetornoTexto Else : If Alerta Then ComCLS.MontaMsgBox("O diretório para geração do arquivo Cotepe nao está configurado !", 2, "DARUMA") : Exit Function Else : CotepeExibeArquivo = False : Exit Function
            End If

            PreparaDataset()

            ' Called before DirectoryInfo so the scan runs against the configured folder.
            VerificaDiretorio(CaminhoArz)
            Dim rootfolder As New DirectoryInfo(CaminhoArz)
            For Each fi In rootfolder.GetFiles("DR*")
                dr = dt.NewRow
                dr.Item("Arquivo") = fi.FullName
                ' The date comes from the file extension via ComCLS.CotepeArquivoDiaMesAno. If
                ' CDate cannot parse it, the whole listing stops in the Catch with a message, and
                ' the function returns False.
                dr.Item("Data") = CDate(ComCLS.CotepeArquivoDiaMesAno(fi.Extension)).ToShortDateString
                dr.Item("Marcar") = False
                dt.Rows.Add(dr)
                Retorno = True
            Next
            If Retorno Then
                ' The table joins the dataset only after the loop, so ds.Tables(0) is the table
                ' just filled.
                ds.Tables.Add(dt)
                GridControl1.DataSource = ds.Tables(0)
            End If

            CotepeExibeArquivo = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Each timer tick adds 10 until the bar reaches 100, then wraps to 0; for example 90 becomes
    ''' 100, and the next tick makes it 0. Each tick also sleeps 100 ms on the UI thread.
    ''' </summary>
    Private Sub MovimentoPBR()
        Try
            If pbPorcentagem.Value = 100 Then
                pbPorcentagem.Value = 0
                System.Threading.Thread.Sleep(100)
            Else
                pbPorcentagem.Value = pbPorcentagem.Value + 10
                System.Threading.Thread.Sleep(100)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            MovimentoPBR()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new DataSet and a three-column table: Arquivo (default string type), Data
    ''' (DateTime) and Marcar (Boolean). Errors are shown and logged through ClasseFuncoesGerais
    ''' rather than surfaced to the caller.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        PreparaDataset = False
        Try
            Dim dcArquivo As DataColumn
            Dim dcData As DataColumn
            Dim dcMarca As DataColumn
            ds = New DataSet
            dt = New DataTable
            ds.Tables.Clear()

            dt.TableName = "Tabela"

            dcArquivo = New DataColumn()
            dcArquivo.ColumnName = "Arquivo"
            dt.Columns.Add(dcArquivo)

            dcData = New DataColumn()
            dcData.ColumnName = "Data"
            ' Data is typed DateTime so the period filter compares real dates; the short-date
            ' string assigned in CotepeExibeArquivo is converted on entry.
            dcData.DataType = Type.GetType("System.DateTime")
            dt.Columns.Add(dcData)

            dcMarca = New DataColumn()
            dcMarca.ColumnName = "Marcar"
            dcMarca.DataType = Type.GetType("System.Boolean")
            dt.Columns.Add(dcMarca)

            PreparaDataset = True
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Botões"

    ''' <summary>
    ''' Builds the filter criteria with # date literals in month/day/year order, and a display
    ''' string from the raw text boxes. Both bounds are at midnight, and Data holds date-only
    ''' values, so files dated on the end day still pass.
    ''' </summary>
    Private Sub pbMenuSelecionaPeriodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuSelecionaPeriodo.Click
        Try
            GridView1.Columns("Data").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, Nothing, "[Data] >= #" & CDate(txtDataInicio.Text).Month & "/" & CDate(txtDataInicio.Text).Day & "/" & CDate(txtDataInicio.Text).Year & " 00:00:00.00000# AND [Data] <= #" & CDate(txtDataFim.Text).Month & "/" & CDate(txtDataFim.Text).Day & "/" & CDate(txtDataFim.Text).Year & " 00:00:00.00000#", "(([Data]>='" & txtDataInicio.Text & "' AND [Data]<= '" & txtDataFim.Text & "'))")
            GridView1.OptionsView.ColumnAutoWidth = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' DataRowCount counts the rows left after filtering, so only the files currently shown are
    ''' checked or unchecked.
    ''' </summary>
    Private Sub ClickFiltroMarcado(Marca As Boolean)
        Try
            Dim I As Integer
            For I = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(I, "Marcar", Marca)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub pbMarcaTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMarcaTodos.Click
        Try
            ClickFiltroMarcado(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub pbDesmarcaTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDesmarcaTodos.Click
        Try
            ClickFiltroMarcado(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub pbMenuEnviaEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuEnviaEmail.Click
        Try
            LimpaeFoco(txtDataInicio, False)
            ' Day, month and year are not zero-padded; for example day 5 and month 3 give
            ' "Cotepe53" followed by the year. Any existing zip of that name is deleted first, so
            ' the archive holds only this run's checked files.
            Dim Arquivo As String = CaminhoArz & "\Cotepe" & Now.Day & Now.Month & Now.Year & ".zip"
            If File.Exists(Arquivo) Then File.Delete(Arquivo)
            Dim I As Integer
            For I = 0 To GridView1.DataRowCount - 1
                ' A row counts as checked when the Marcar cell's display text is "Checked".
                If GridView1.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                    ZipHelper.AdicionaArquivo(Arquivo, GridView1.GetRowCellDisplayText(I, "Arquivo"))
                End If
            Next
            ' Runs even when nothing was checked; in that case no zip exists, and
            ' EnviaArquivoEmail reports the file as not found.
            EnviaArquivoEmail(Arquivo)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks that the grid has rows, confirms the client and accountant addresses (prefilled from
    ''' and saved back to the ini file), and asks for a final confirmation. It then checks that the
    ''' zip exists and sends it with a &lt;BR&gt;-separated body built from Config data. Cancelling
    ''' or entering an invalid address returns False with no message from this method.
    ''' </summary>
    Private Function EnviaArquivoEmail(ByVal Arquivo As String) As Boolean
        EnviaArquivoEmail = False
        Try
            If GridView1.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Nenhum arquivo na lista para ser enviado !", 2, "DARUMA")
                Exit Function
            End If
            Dim Email_Cliente As String = InputBox("Confirme o seu e-mail:", "DARUMA", Config.LeDadoArquivoIni("ECF", "Email Cliente", "", "C:\Ms\Sellerionet\Sellerionet.ini"))
            ' An empty answer cancels; a valid address is written back to the ini file as the new
            ' default; an invalid one ends the method with False.
            If Email_Cliente = "" Then EnviaArquivoEmail = False : Exit Function Else : If ComCLS.ValidaEMail(Email_Cliente) Then ComCLS.EscreveDadoArquivoIni("ECF", "Email Cliente", Email_Cliente, "C:\Ms\Sellerionet\Sellerionet.ini") Else : EnviaArquivoEmail = False : Exit Function
            Dim Email_Contador As String = InputBox("Confirme o e-mail do contador:", "DARUMA", Config.LeDadoArquivoIni("ECF", "Email Contador", "", "C:\Ms\Sellerionet\Sellerionet.ini"))
            If Email_Contador = "" Then EnviaArquivoEmail = False : Exit Function Else : If ComCLS.ValidaEMail(Email_Contador) Then ComCLS.EscreveDadoArquivoIni("ECF", "Email Contador", Email_Contador, "C:\Ms\Sellerionet\Sellerionet.ini") Else : EnviaArquivoEmail = False : Exit Function
            If CDbl(ComCLS.MontaMsgBox("Confirma o envio dos arquivos da lista para o e-mail " & Email_Contador & " ?", 4, "DARUMA")) = vbNo Then EnviaArquivoEmail = False : Exit Function
            If Not File.Exists(Arquivo) Then ComCLS.MontaMsgBox("Arquivo " & Arquivo & " não encontrado para o envio !", 2, "Envio de e-mail") : Exit Function
            Dim Mensagem As String = "Segue no anexo arquivos cotepe do período " & txtDataInicio.Text & " a " & txtDataFim.Text & " do cliente:<BR>"
            Mensagem += Space(1) & "<BR>"
            Mensagem += "Razao Social: " & Config.ConfigProprietarioLicenca & "<BR>"
            Mensagem += "Nome Fantasia: " & Config.ConfigNomeFantasia & "<BR>"
            Mensagem += "Endereco: " & Config.ConfigEndereco & "<BR>"
            Mensagem += "Cidade: " & Config.ConfigCidade & "<BR>"
            Mensagem += "Estado: " & Config.ConfigEstado & "<BR>"
            Mensagem += "CEP: " & Config.ConfigCEP & "<BR>"
            Mensagem += "Telefone: " & Config.ConfigTelefone & "<BR>"
            Mensagem += "CNPJ: " & Config.ConfigCNPJ & "<BR>"
            Mensagem += "Inscricao: " & Config.ConfigIE & "<BR>"
            Mensagem += Space(1) & "<BR>"
            Mensagem += "O arquivo anexo está zipado, por favor descompacte o seu conteúdo em uma pasta para poder enviar os arquivos para o site.<BR>"
            ' Passes the accountant address first and the client address second. SMTP server, user
            ' and password come from the ini file, with built-in defaults, and the port is fixed
            ' at 25.
            If ComCLSInternet.EnviarEmail(Email_Contador, Email_Cliente, Config.LeDadoArquivoIni("ECF", "Servidor SMTP", "smtp.mailhost.example", "C:\Ms\Sellerionet\Sellerionet.ini"), "Arquivo Cotepe Zipado", Arquivo, Mensagem, Config.LeDadoArquivoIni("ECF", "Usuario SMTP", "envio@mailhost.example", "C:\Ms\Sellerionet\Sellerionet.ini"), Config.LeDadoArquivoIni("ECF", "Senha SMTP", "YOUR_SMTP_PASSWORD", "C:\Ms\Sellerionet\Sellerionet.ini"), 25, False, True, "", False) Then
                ComCLS.MontaMsgBox("E-mail enviado com sucesso !", 1, "Envio de e-mail")
            Else
                ComCLS.MontaMsgBox("Problemas ao enviar e-mail !", 3, "Envio de e-mail")
            End If
            ' Reached whether or not the send succeeded; only the earlier exits return False.
            EnviaArquivoEmail = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region
End Class
