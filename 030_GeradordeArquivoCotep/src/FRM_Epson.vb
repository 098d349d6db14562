' Lets the user pick a date range, asks the fiscal printer driver (OpenECF) to generate one Cotepe
' file per day, lists the generated EP* files from C:\Epson in a DevExpress grid and e-mails the
' marked ones as a single zip. Generation runs on the UI thread one day at a time and advances
' pbPorcentagem after each day. Timer1 also drives that bar; it is switched on before generation
' and off by LimpaTxtTela or the Finally block. PreparaDataset rebuilds the form-level ds and dt
' on every listing, so each scan starts from an empty table. The Marcar column of the grid decides
' which files go into the zip.
Imports ClassesSelleRioNet.SelleRioNET.Parametros
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.ClasseFuncoesGerais

Public Class FRM_Epson

    Dim ds As DataSet
    Dim dt As DataTable
    Dim dr As DataRow
    ''' <summary>
    ''' Folder that is scanned for generated files and where the zip is written; VerificaDiretorio
    ''' is called on it before each scan.
    ''' </summary>
    Dim CaminhoArz As String = "C:\Epson"

    Private Sub FRM_Epson_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Closing here stops the form from showing when startup reports failure, and Exit Sub
            ' keeps the rest of Load from running on a closing form.
            If PageLoadFRM() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch Ex As Exception


        End Try

    End Sub

#Region "Rotinas do Form"

    ''' <summary>
    ''' Startup sequence: reset the controls with today's date, then list the files already in the
    ''' folder. Returns True once both calls complete.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        Dim CotepeCorOK As Boolean = False
        Try

            LimpaTxtTela(True)
            CotepeExibeArquivo(False)
            CotepeCorOK = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return CotepeCorOK
    End Function

    ''' <summary>
    ''' With Data=False this is the light reset used after a generation run: it stops Timer1 and
    ''' zeroes the bar but keeps the chosen dates. With Data=True it also sets both date pickers to
    ''' today, which only startup uses.
    ''' </summary>
    Private Sub LimpaTxtTela(ByVal Data As Boolean)
        Try

            If Data = False Then
                Timer1.Enabled = False
                pbPorcentagem.Value = 0
                Exit Sub
            End If


            Timer1.Enabled = False
            ' The short date string is converted back to a Date, so the time part is midnight.
            txtDataFim.DateTime = Now.ToShortDateString
            txtDataInicio.DateTime = Now.ToShortDateString

            pbPorcentagem.Value = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSair.Click
        Try

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub pbMenuArquivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuArquivo.Click
        Try

            CotepArquivoEpson()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnArquivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArquivo.Click
        Try

            CotepArquivoEpson()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Rotinas de Cotepe"

    ''' <summary>
    ''' Generates files for each day from start to end inclusive, with one driver call per day that
    ''' passes the same date as both start and end. For example, day 1 to day 3 of a month gives
    ''' three calls. A failed day stops the loop at once; files for earlier days stay on disk.
    ''' Returns True only when every day and the final listing succeed.
    ''' </summary>
    Private Function CotepArquivoEpson() As Boolean
        Dim RetornoOk As Boolean = False
        Dim DataInicio As Date
        Dim DataFim As Date

        Try

            ' An invalid range only puts focus back on the start date; nothing is sent to the
            ' printer.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then

                LimpaeFoco(txtDataInicio, False)

            Else

                ' Only a vbYes answer continues; any other answer returns False without touching
                ' the printer.
                If ComCLS.MontaMsgBox("Atenção !!! Será gerado o arquivo COTEPE, não desligue a impressora sob hipótese alguma. " & _
                 "Caso desligue a impressora durante este processo, a memória do equipamento pode ser danificada de forma IRREPARÁVEL, continuar ?", 5, "Epson") = vbYes Then

                    Timer1.Enabled = True

                    ' The text is converted to Date here; VerificaPeriodoValido has already
                    ' accepted the range above.
                    DataInicio = txtDataInicio.Text
                    DataFim = txtDataFim.Text

                    If OpenECF.AbrePortaECF(Config.Config_Perifericos_Modelo_ECF, "") = False Then
                    End If

                    ' The inclusive comparison makes a one-day range, with start equal to end,
                    ' produce exactly one call.
                    While DataInicio <= DataFim

                        If OpenECF.CotepeArquivoECF(Config.Config_Perifericos_Modelo_ECF, DataInicio.ToShortDateString, DataInicio.ToShortDateString) = True Then
                            ' The date advances only on success, and that is what ends the loop.
                            DataInicio = DateAdd(DateInterval.Day, 1, DataInicio)
                            MovimentoPBR()
                            ' Refresh forces the bar to repaint between blocking driver calls.
                            pbPorcentagem.Refresh()
                        Else
                            LimpaTxtTela(False)
                            ComCLS.MontaMsgBox("Erro ao gerar o arquivo Cotepe !", 3, "Epson")
                            Exit Function
                        End If

                    End While

                    LimpaTxtTela(False)

                    ' Re-scanning the folder replaces the grid contents with the new files before
                    ' the success message is shown.
                    If CotepeExibeArquivo(True) = True Then
                        ComCLS.MontaMsgBox("Operação realizada com sucesso !", 1, "Epson")

                    Else
                        ComCLS.MontaMsgBox("Erro ao listar os arquivos gerados, confira-os no diretório configurado !", 3, "Epson")
                        Exit Function
                    End If

                    RetornoOk = True
                Else
                    RetornoOk = False
                    Exit Function
                End If
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            ' Finally stops Timer1 on every exit path, including the Exit Function after a failed
            ' day.
            Timer1.Enabled = False
        End Try
        Return RetornoOk
    End Function

    ''' <summary>
    ''' Rebuilds the table, scans CaminhoArz for names starting with EP, and skips files whose
    ''' extension is empty, .txt or .zip. Each file's date comes from its extension through
    ''' ComCLS.CotepeArquivoDiaMesAno. The grid is rebound only when at least one file matched;
    ''' otherwise it keeps its previous source. Returns True whenever the scan ends without an
    ''' exception, whether or not anything matched.
    ''' </summary>
    Private Function CotepeExibeArquivo(ByVal Alerta As Boolean) As Boolean
        Dim TemArquivo As Boolean = False
        Try
            Dim fil As IO.FileInfo
            Dim dir As IO.DirectoryInfo
            Dim Tem As Boolean = False

            PreparaDataset()
            VerificaDiretorio(CaminhoArz)

            dir = New IO.DirectoryInfo(CaminhoArz)

            For Each fil In dir.GetFiles("EP*")

                If fil.Extension <> "" And fil.Extension <> ".txt" And fil.Extension <> ".zip" Then

                    dr = dt.NewRow
                    dr("Arquivo") = fil.FullName
                    ' CDate throws if the helper's result is not a date; the Catch then aborts the
                    ' whole scan, and rows added before that are never bound.
                    dr("Data") = CDate(ComCLS.CotepeArquivoDiaMesAno(fil.Extension)).ToShortDateString
                    dr("Marcar") = False

                    dt.Rows.Add(dr)

                    Tem = True

                End If

            Next

            If Tem = True Then
                ' The table goes into the DataSet just created by PreparaDataset, so Tables(0) is
                ' the table filled above.
                ds.Tables.Add(dt)
                GridControl1.DataSource = ds.Tables(0)
            End If

            TemArquivo = True


        Catch Ex As Exception

            MsgBox(Ex.Message)

        End Try

        Return TemArquivo


    End Function

#End Region

#Region "Rotinas de Porcentagem"

    ''' <summary>
    ''' Steps the bar by 10 up to 100, then wraps it to 0 on the following call. For example, from
    ''' 90 it goes to 100, and the next call resets it to 0. Each call sleeps 100 ms on the calling
    ''' thread.
    ''' </summary>
    Private Sub MovimentoPBR()
        Try
            If pbPorcentagem.Value = 100 Then
                pbPorcentagem.Value = 0
                Threading.Thread.Sleep(100)
                Exit Sub
            End If

            pbPorcentagem.Value = pbPorcentagem.Value + 10
            Threading.Thread.Sleep(100)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Advances the same bar that CotepArquivoEpson steps once per day, so both share one counter.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            MovimentoPBR()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Rotinas de Marca Todos"

    ''' <summary>
    ''' Creates new ds and dt objects on each call, dropping what the grid was bound to. It defines
    ''' the three columns the rest of the form reads by name: Arquivo (full path, default String
    ''' type), Data (DateTime) and Marcar (Boolean).
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        Dim RetornoProcesso As Boolean = False
        Try

            ds = New DataSet
            dt = New DataTable

            ds.Tables.Clear()

            dt.TableName = "Tabela"

            Dim ColunaItem As New DataColumn
            ColunaItem.ColumnName = "Arquivo"
            dt.Columns.Add(ColunaItem)

            Dim ColunaData As New DataColumn
            ColunaData.ColumnName = "Data"
            ' Typed as DateTime so that the period filter compares dates rather than text.
            ColunaData.DataType = Type.GetType("System.DateTime")
            dt.Columns.Add(ColunaData)

            Dim ColunaMarca As New DataColumn
            ColunaMarca.ColumnName = "Marcar"
            ColunaMarca.DataType = Type.GetType("System.Boolean")
            dt.Columns.Add(ColunaMarca)

            RetornoProcesso = True

        Catch Ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
        Return RetornoProcesso
    End Function

    ''' <summary>
    ''' Builds a value filter on Data from the two pickers. The criteria use #M/D/YYYY 00:00#
    ''' literals made from the parsed month, day and year; for example, day 2 of month 5 gives
    ''' #5/2/YYYY#. Because rows hold midnight dates, the end day is included. The final argument is
    ''' the text displayed for the filter.
    ''' </summary>
    Private Sub pbMenuSelecionaPeriodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuSelecionaPeriodo.Click
        Try

            GridView1.Columns("Data").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Value, Nothing, _
            "[Data] >= #" + CStr(CDate(txtDataInicio.Text).Month) + "/" + CStr(CDate(txtDataInicio.Text).Day) + "/" + _
            CStr(CDate(txtDataInicio.Text).Year) + " 00:00:00.00000# AND [Data] <= #" + CStr(CDate(txtDataFim.Text).Month) + "/" + _
            CStr(CDate(txtDataFim.Text).Day) + "/" + CStr(CDate(txtDataFim.Text).Year) + " 00:00:00.00000#", "(([Data]>='" + _
            txtDataInicio.Text + "' AND [Data]<= '" + txtDataFim.Text + "'))")

            GridView1.OptionsView.ColumnAutoWidth = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Marcar on each row the view currently shows. With the period filter active,
    ''' DataRowCount counts only visible rows, so marking all after filtering marks just that
    ''' period.
    ''' </summary>
    Private Sub ClickFiltroMarcado(ByVal Marca As Boolean)
        Try
            Dim X As Integer

            For X = 0 To GridView1.DataRowCount - 1

                GridView1.SetRowCellValue(X, "Marcar", Marca)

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

    Private Sub pbMenuDesmarcaTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuDesmarcaTodos.Click
        Try

            ClickFiltroMarcado(False)

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Rotinas Especificas E-mail"

    ''' <summary>
    ''' Rebuilds the zip from scratch: an existing zip with today's name is deleted first, so files
    ''' from an earlier send that day are not carried over. Marked rows are then appended one by
    ''' one. The name joins day, month and year with no zero padding.
    ''' </summary>
    Private Sub pbMenuEnviaEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuEnviaEmail.Click
        Try

            Dim Arquivo As String
            Dim X As Integer

            LimpaeFoco(txtDataInicio, False)

            Arquivo = CaminhoArz & "\Cotepe" & Now.Day & Now.Month & Now.Year & ".zip"

            If System.IO.File.Exists(Arquivo) Then
                System.IO.File.Delete(Arquivo)
            End If

            For X = 0 To GridView1.DataRowCount - 1
                ' A row counts as marked when its Marcar cell displays as "Checked"; any other
                ' text is skipped.
                If GridView1.GetRowCellDisplayText(X, "Marcar") = "Checked" Then
                    ClassesSelleRioNet.ZipHelper.AdicionaArquivo(Arquivo, GridView1.GetRowCellDisplayText(X, "Arquivo"))
                End If
            Next

            ' Called even when no row is marked. In that case nothing was added after the delete,
            ' and the file-existence check in EnviaArquivoEmail stops the send.
            EnviaArquivoEmail(Arquivo)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: the grid is not empty, the client address is given and valid, the
    ''' accountant address is given and valid, the user confirms, and the zip exists. Any failure
    ''' returns False. Each valid address is written back to the ini file as soon as it passes, so
    ''' it is kept even if a later step cancels. Returns True once a send was attempted, whether or
    ''' not it succeeded; the message box says which.
    ''' </summary>
    Private Function EnviaArquivoEmail(ByVal Arquivo As String) As Boolean
        Dim EnvioOk As Boolean = False
        Dim EmailCLIENTE As String
        Dim EmailContador As String
        Dim Texto As String

        Try

            ' The count covers visible rows only, so a filter that hides every row also blocks
            ' sending.
            If GridView1.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Nenhum arquivo na lista para ser enviado !", 2, "Epson")
                Exit Function
            End If

            EmailCLIENTE = InputBox("Confirme o seu e-mail:", "Epson", Config.LeDadoArquivoIni("ECF", "Email Cliente", "", "C:\Ms\Sellerionet\Sellerionet.ini"))

            ' Cancelling the InputBox also yields an empty string, so cancelling ends the send
            ' here.
            If EmailCLIENTE = "" Then
                EnvioOk = False
                Exit Function
            End If

            If ComCLS.ValidaEMail(EmailCLIENTE) = True Then

                ComCLS.EscreveDadoArquivoIni("ECF", "Email Cliente", EmailCLIENTE, "C:\Ms\Sellerionet\Sellerionet.ini")

            Else
                EnvioOk = False
                Exit Function
            End If

            EmailContador = InputBox("Confirme o e-mail do contador:", "Epson", Config.LeDadoArquivoIni("ECF", "Email Contador", "", "C:\Ms\Sellerionet\Sellerionet.ini"))

            If EmailContador = "" Then
                EnvioOk = False
                Exit Function
            End If

            If ComCLS.ValidaEMail(EmailContador) = True Then

                ComCLS.EscreveDadoArquivoIni("ECF", "Email Contador", EmailContador, "C:\Ms\Sellerionet\Sellerionet.ini")

            Else
                EnvioOk = False
                Exit Function
            End If

            ' Only an explicit No cancels; any other answer goes on.
            If ComCLS.MontaMsgBox("Confirma o envio dos arquivos da lista para o e-mail " & EmailContador & " ?", 4, "Epson") = vbNo Then
                EnvioOk = False
                Exit Function
            End If

            If System.IO.File.Exists(Arquivo) = False Then
                ComCLS.MontaMsgBox("Arquivo " & Arquivo & " não encontrado para o envio !", 2, "Envio de e-mail")
                Exit Function
            End If

            ' HTML body: every line ends in <BR>, and the client details come from Config.
            Texto = "Segue no anexo arquivos cotepe do período " & txtDataInicio.Text & " a " & txtDataFim.Text & " do cliente:<BR>"

            Texto = Texto & Space(1) & "<BR>"

            Texto = Texto & "Razao Social: " & Config.ConfigProprietarioLicenca & "<BR>"
            Texto = Texto & "Nome Fantasia: " & Config.ConfigNomeFantasia & "<BR>"
            Texto = Texto & "Endereco: " & Config.ConfigEndereco & "<BR>"
            Texto = Texto & "Cidade: " & Config.ConfigCidade & "<BR>"
            Texto = Texto & "Estado: " & Config.ConfigEstado & "<BR>"
            Texto = Texto & "CEP: " & Config.ConfigCEP & "<BR>"
            Texto = Texto & "Telefone: " & Config.ConfigTelefone & "<BR>"
            Texto = Texto & "CNPJ: " & Config.ConfigCNPJ & "<BR>"
            Texto = Texto & "Inscricao: " & Config.ConfigIE & "<BR>"

            Texto = Texto & Space(1) & "<BR>"

            Texto = Texto & "O arquivo anexo está zipado, por favor descompacte o seu conteúdo em uma pasta para poder enviar os arquivos para o site.<BR>"

            ' Server, user and password are read from the ECF section of the ini file, with
            ' built-in defaults when a key is absent, and port 25 is fixed.
            If ComCLSInternet.EnviarEmail(EmailContador, EmailCLIENTE, Config.LeDadoArquivoIni("ECF", "Servidor SMTP", "smtp.mailserver.example", "C:\Ms\Sellerionet\Sellerionet.ini"), "Arquivo Cotepe Zipado", Arquivo, Texto, _
                Config.LeDadoArquivoIni("ECF", "Usuario SMTP", "envio@mailserver.example", "C:\Ms\Sellerionet\Sellerionet.ini"), Config.LeDadoArquivoIni("ECF", "Senha SMTP", "<SMTP_PASSWORD>", "C:\Ms\Sellerionet\Sellerionet.ini"), 25, False, True, "", False) = True Then
                ComCLS.MontaMsgBox("E-mail enviado com sucesso !", 1, "Envio de e-mail")
            Else
                ComCLS.MontaMsgBox("Problemas ao enviar e-mail !", 3, "Envio de e-mail")
            End If

            EnvioOk = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return EnvioOk
    End Function

#End Region

End Class
