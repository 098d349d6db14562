' Generates COTEPE files through the fiscal printer one day at a time over a chosen date range,
' then lists the generated BEF* files in a grid so the user can filter, mark, zip and email them
' to an accountant. CotepeExibeArquivo locates the output directory in the printer's ini file,
' stores it in CaminhoArz and rebuilds the grid table through PreparaDataset. The email handler
' later builds its zip path from CaminhoArz, so the listing has to run first; the form's load does
' this. Timer1 drives the progress bar while the generation loop runs.
Imports System.IO
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.ClasseFuncoesGerais

Public Class FRM_Bematech
    Private ds As DataSet
    Private dt As DataTable
    Private dr As DataRow
    ''' <summary>
    ''' Output directory without its trailing backslash. Only CotepeExibeArquivo sets it, and the
    ''' email handler reuses it to place the zip. It stays Nothing when the ini path is empty.
    ''' </summary>
    Private CaminhoArz As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' PageLoadFRM logs its own errors and returns False, and in that case the form closes before
    ''' it is shown.
    ''' </summary>
    Private Sub FRM_Daruma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoadFRM() Then
                Me.Close()
                Exit Sub
            End If
        Catch MyError As Exception
        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean
        'Responsavel por carregar e ajustar os componentes da tela
        PageLoadFRM = False
        Try
            ' Passing True also resets both date fields to today, not just the timer and progress
            ' bar.
            Call LimpaTxtTela(True)

            ' Alerta False lists any files already on disk without warning about an unconfigured
            ' directory. The result is ignored, so the form still opens when listing fails.
            Call CotepeExibeArquivo(False)

            PageLoadFRM = True
        Catch MyError As Exception
            Call ComCLS.cErro.GravaLogErro(MyError, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Data False is used after generation: it stops the animation but keeps the period the user
    ''' typed. Data True also resets the period to today.
    ''' </summary>
    Private Sub LimpaTxtTela(ByVal Data As Boolean)
        Try
            If Not Data Then
                Me.Timer1.Enabled = False
                Me.pbPorcentagem.Value = 0
            Else
                Me.Timer1.Enabled = False
                ' Going through ToShortDateString drops the time of day, so both pickers hold
                ' midnight.
                Me.txtDataFim.DateTime = Now.ToShortDateString
                Me.txtDataInicio.DateTime = Now.ToShortDateString
                Me.pbPorcentagem.Value = 0
            End If
        Catch MyError As Exception
            Call ComCLS.cErro.GravaLogErro(MyError, Nothing, "", True)
        End Try
    End Sub

    Private Sub PbMenuSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuSair.Click
        Try
            Me.Close()
        Catch MyError As Exception
        End Try
    End Sub

    Private Sub pbMenuArquivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbMenuArquivo.Click
        Try
            Call CotepArquivoBematech()
        Catch MyError As Exception
        End Try
    End Sub

    Private Sub btnArquivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArquivo.Click
        Try
            Call CotepArquivoBematech()
        Catch MyError As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validates the period, asks for confirmation, then calls the ECF routine once per day from
    ''' start to end inclusive; for example, 01/03 to 03/03 makes three calls. Returns True only
    ''' after every day succeeds and the listing is refreshed. Exit Function and GoTo Sair both
    ''' still pass through Finally, so the timer is always switched off.
    ''' </summary>
    Private Function CotepArquivoBematech() As Boolean
        Dim DataGeradora As Date
        Dim DataFinal As Date

        CotepArquivoBematech = False
        Try
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                ' An invalid period moves the focus back to the start date and generates nothing.
                LimpaeFoco(txtDataInicio, False)
                GoTo Sair
            End If

            If ComCLS.MontaMsgBox("Atenção !!! Será gerado o arquivo COTEPE, não desligue a impressora sob hipótese alguma. Caso desligue a impressora durante este processo, a memória do equipamento pode ser danificada de forma IRREPARÁVEL, continuar ?", 5, "BEMATECH") = vbYes Then
                ' The loop runs on the UI thread, so Tick events only fire while
                ' Application.DoEvents pumps messages inside the loop.
                Timer1.Enabled = True
            Else
                CotepArquivoBematech = False
                GoTo Sair
            End If

            ' Implicit conversion from text to Date; the period was already checked by
            ' VerificaPeriodoValido.
            DataGeradora = txtDataInicio.Text
            DataFinal = txtDataFim.Text

            While DataGeradora <= DataFinal
                If OpenECF.CotepeArquivoECF(Config.Config_Perifericos_Modelo_ECF, DataGeradora.ToShortDateString, Nothing) = True Then
                    DataGeradora = DateAdd(DateInterval.Day, 1, DataGeradora)
                    Application.DoEvents()
                Else
                    ' On the first failing day the loop stops and reports that date. Days already
                    ' generated stay on disk and no listing refresh is done.
                    Call LimpaTxtTela(False)
                    ComCLS.MontaMsgBox("Erro ao gerar o arquivo Cotepe do dia " & DataGeradora, 3, "BEMATECH")
                    Exit Function
                End If
            End While

            Call LimpaTxtTela(False)

            ' Here Alerta is True, so an unconfigured directory is reported to the user instead of
            ' failing silently.
            If CotepeExibeArquivo(True) = True Then
                ComCLS.MontaMsgBox("Operação realizada com sucesso !", 1, "BEMATECH")
            Else
                ComCLS.MontaMsgBox("Erro ao listar os arquivos gerados, confira-os no diretório configurado !", 3, "BEMATECH")
                GoTo Sair
            End If

            CotepArquivoBematech = True
Sair:
        Catch MyError As Exception
            Call ComCLS.cErro.GravaLogErro(MyError, Nothing, "", True)
        Finally
            Timer1.Enabled = False
        End Try
    End Function

    ''' <summary>
    ''' Reads Path from the Sistema section of BemaFI32.ini in the Windows system directory,
    ''' defaulting to C:\Bematech\. It then rebuilds the table and loads one row per BEF* file that
    ''' is not .mfd. Returns False, with an optional message, only when the path is empty.
    ''' </summary>
    Private Function CotepeExibeArquivo(ByVal Alerta As Boolean) As Boolean
        Dim ListaDir As DirectoryInfo
        Dim Arquivo As FileInfo
        Dim ExisteGrid As Boolean = False
        Dim CaminhoIni As String

        CotepeExibeArquivo = False
        Try
            'Verifica qual local gerou o arquivo ja que a bematech grava o arquivo direto no winchester
            CaminhoIni = ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("Sistema", "Path", "C:\Bematech\", ConfigDiretorioSistemaWindows & "BemaFI32.ini")
            If CaminhoIni <> "" Then
                ' Trailing backslashes are stripped so that later concatenation such as "\Cotepe…"
                ' yields one separator; "C:\Bematech\" becomes "C:\Bematech".
                CaminhoArz = CaminhoIni.TrimEnd("\"c)
            Else
                If Alerta = False Then
                    CotepeExibeArquivo = False
                    GoTo Sair
                Else
                    ComCLS.MontaMsgBox("O diretório para geração do arquivo Cotepe nao está configurado !", 2, "BEMATECH")
                    GoTo Sair
                End If

            End If

            ' Creates fresh ds and dt, so rows from an earlier listing are never carried over.
            Call PreparaDataset()

            VerificaDiretorio(CaminhoArz)

            ListaDir = New DirectoryInfo(CaminhoArz)

            For Each Arquivo In ListaDir.GetFiles("BEF*")
                ' The comparison is case-sensitive, so only a lowercase .mfd extension is skipped.
                If Arquivo.Extension <> ".mfd" Then
                    dr = dt.NewRow
                    dr.Item("Arquivo") = Arquivo.FullName
                    ' The day comes from the file's extension, not its timestamps. The short date
                    ' string is converted back to DateTime by the typed Data column.
                    dr.Item("Data") = CDate(ComCLS.CotepeArquivoDiaMesAno(Arquivo.Extension)).ToShortDateString
                    dr.Item("Marcar") = False
                    dt.Rows.Add(dr)
                    ExisteGrid = True
                End If
            Next

            ' With no matching file the new table is not bound, and the grid's DataSource is left
            ' as it was.
            If ExisteGrid = True Then
                ds.Tables.Add(dt)
                GridControl1.DataSource = ds.Tables(0)
            End If

            CotepeExibeArquivo = True
Sair:
        Catch MyError As Exception
            Call ComCLS.cErro.GravaLogErro(MyError, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Adds 10 per tick and wraps from 100 to 0, so one cycle is 0, 10 … 100, 0, which is eleven
    ''' ticks. Each tick also blocks the UI thread for 100 ms.
    ''' </summary>
    Private Sub MovimentoPBR()
        Try
            If Me.pbPorcentagem.Value = 100 Then
                Me.pbPorcentagem.Value = 0
                System.Threading.Thread.Sleep(100)
            Else
                Me.pbPorcentagem.Value = Me.pbPorcentagem.Value + 10
                System.Threading.Thread.Sleep(100)
            End If
        Catch MyError As Exception
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Call MovimentoPBR()
        Catch MyError As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the three-column table that CotepeExibeArquivo fills. Data is DateTime so the grid
    ''' filter compares dates, Marcar is Boolean so it shows as a checkbox, and Arquivo keeps the
    ''' default String type.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        PreparaDataset = False
        Try
            'Fecha e limpa o dataset
            ds = New DataSet
            dt = New DataTable
            ds.Tables.Clear()

            'Atribui um nome a tabela para vincular as colunas no statment
            dt.TableName = "Tabela"

            'Cria coluna do dataset
            Dim dc As New DataColumn
            dc.ColumnName = "Arquivo"
            dt.Columns.Add(dc)

            'Cria coluna do dataset
            Dim dc1 As New DataColumn
            dc1.ColumnName = "Data"
            dc1.DataType = System.Type.GetType("System.DateTime")
            dt.Columns.Add(dc1)

            'Cria coluna do dataset
            Dim dc2 As New DataColumn
            dc2.ColumnName = "Marcar"
            dc2.DataType = System.Type.GetType("System.Boolean")
            dt.Columns.Add(dc2)

            PreparaDataset = True
        Catch MyError As Exception
            Call ComCLS.cErro.GravaLogErro(MyError, Nothing, "", True)
        End Try
    End Function

    Private Sub pbMenuSelecionaPeriodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbMenuSelecionaPeriodo.Click
        Try
            ' The first expression puts dates as month/day/year inside #…# literals, whatever
            ' order the text boxes use. If the start text parses to 5 March 2024, it becomes
            ' #3/5/2024 00:00:00.00000#. The last argument is only the filter's display text.
            Me.GridView1.Columns("Data").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, Nothing, "[Data] >= #" & CType(txtDataInicio.Text, Date).Month & "/" & CType(txtDataInicio.Text, Date).Day & "/" & CType(txtDataInicio.Text, Date).Year & " 00:00:00.00000# AND [Data] <= #" & CType(txtDataFim.Text, Date).Month & "/" & CType(txtDataFim.Text, Date).Day & "/" & CType(txtDataFim.Text, Date).Year & " 00:00:00.00000#", "(([Data]>='" & txtDataInicio.Text & "' AND [Data]<= '" & txtDataFim.Text & "'))")
            Me.GridView1.OptionsView.ColumnAutoWidth = True
        Catch MyError As Exception
            Call ComCLS.cErro.GravaLogErro(MyError, Nothing, "", True)
        End Try
    End Sub

    Private Sub ClickFiltroMarcado(ByVal Marca As Boolean)
        Dim Index As Integer

        Try
            ' DataRowCount counts only rows that pass the current filter, so marking or unmarking
            ' affects just the selected period.
            For Index = 0 To Me.GridView1.DataRowCount - 1
                Me.GridView1.SetRowCellValue(Index, "Marcar", Marca)
            Next
        Catch MyError As Exception
        End Try
    End Sub

    Private Sub MenuMarcar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuMarcar.Click
        Try
            Call ClickFiltroMarcado(True)
        Catch MyError As Exception
        End Try
    End Sub

    Private Sub MenuDesmarcar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuDesmarcar.Click
        Try
            Call ClickFiltroMarcado(False)
        Catch MyError As Exception
        End Try
    End Sub

    Private Sub pbMenuEnviaEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuEnviaEmail.Click
        Dim NomeArquivoZipado As String
        Dim Index As Integer

        Try
            Call LimpaeFoco(txtDataInicio, False)
            ''Compacta o arquivo
            NomeArquivoZipado = CaminhoArz & "\Cotepe" & Now.Day & Now.Month & Now.Year & ".zip"

            If File.Exists(NomeArquivoZipado) = True Then
                File.Delete(NomeArquivoZipado)
            End If

            For Index = 0 To Me.GridView1.DataRowCount - 1
                ' Only filtered-in rows whose checkbox displays as "Checked" are added to the zip.
                If Me.GridView1.GetRowCellDisplayText(Index, "Marcar") = "Checked" Then
                    Call ClassesSelleRioNet.ZipHelper.AdicionaArquivo(NomeArquivoZipado, Me.GridView1.GetRowCellDisplayText(Index, "Arquivo"))
                End If
            Next

            ' Called even when nothing is marked. The zip then does not exist, and the send stops
            ' at the file-existence check with a "not found" message.
            Call EnviaArquivoEmail(NomeArquivoZipado)
        Catch MyError As Exception
            Call ComCLS.cErro.GravaLogErro(MyError, Nothing, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a non-empty grid, then prompts for the client and accountant addresses, prefilled
    ''' from the application ini. Each valid address is written back to the ini so it becomes the
    ''' next default. An empty answer, including Cancel, or an invalid address ends the send
    ''' silently.
    ''' </summary>
    Private Function EnviaArquivoEmail(ByVal Arquivo As String) As Boolean
        Dim EmailCliente As String
        Dim EmailContador As String
        Dim Corpo As String
        EnviaArquivoEmail = False

        Try
            If Me.GridView1.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Nenhum arquivo na lista para ser enviado !", 2, "BEMATECH")
                GoTo Sair
            End If

            ''Variavel para mostrar o input box
            EmailCliente = InputBox("Confirme o seu e-mail:", "BEMATECH", ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("ECF", "Email Cliente", "", "C:\Ms\Sellerionet\Sellerionet.ini"))

            If EmailCliente = "" Then
                EnviaArquivoEmail = False
                GoTo Sair
            Else
                If ComCLS.ValidaEMail(EmailCliente) Then
                    ComCLS.EscreveDadoArquivoIni("ECF", "Email Cliente", EmailCliente, "C:\Ms\Sellerionet\Sellerionet.ini")
                Else
                    EnviaArquivoEmail = False
                    GoTo Sair
                End If
            End If

            EmailContador = InputBox("Confirme o e-mail do contador:", "BEMATECH", ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("ECF", "Email Contador", "", "C:\Ms\Sellerionet\Sellerionet.ini"))

            If EmailContador = "" Then
                EnviaArquivoEmail = False
                GoTo Sair
            Else
                If ComCLS.ValidaEMail(EmailContador) Then
                    ComCLS.EscreveDadoArquivoIni("ECF", "Email Contador", EmailContador, "C:\Ms\Sellerionet\Sellerionet.ini")
                Else
                    EnviaArquivoEmail = False
                    GoTo Sair
                End If
            End If

            ' The accountant is the recipient and the client's address is passed as the sender.
            If ComCLS.MontaMsgBox("Confirma o envio dos arquivos da lista para o e-mail " & EmailContador & " ?", 4, "BEMATECH") = vbNo Then
                EnviaArquivoEmail = False
                GoTo Sair
            End If

            If System.IO.File.Exists(Arquivo) = False Then
                ComCLS.MontaMsgBox("Arquivo " & Arquivo & " não encontrado para o envio !", 2, "Envio de e-mail")
                GoTo Sair
            End If

            ' The body is HTML, so lines are separated with <BR> rather than newlines.
            Corpo = "Segue no anexo arquivos cotepe do período " & txtDataInicio.Text & " a " & txtDataFim.Text & " do cliente:<BR>"
            Corpo = Corpo & Space(1) & "<BR>"

            Corpo = Corpo & "Razao Social: " & Config.ConfigProprietarioLicenca & "<BR>"
            Corpo = Corpo & "Nome Fantasia: " & Config.ConfigNomeFantasia & "<BR>"

            Corpo = Corpo & "Endereco: " & Config.ConfigEndereco & "<BR>"
            Corpo = Corpo & "Cidade: " & Config.ConfigCidade & "<BR>"
            Corpo = Corpo & "Estado: " & Config.ConfigEstado & "<BR>"
            Corpo = Corpo & "CEP: " & Config.ConfigCEP & "<BR>"

            Corpo = Corpo & "Telefone: " & Config.ConfigTelefone & "<BR>"

            Corpo = Corpo & "CNPJ: " & Config.ConfigCNPJ & "<BR>"
            Corpo = Corpo & "Inscricao: " & Config.ConfigIE & "<BR>"

            Corpo = Corpo & Space(1) & "<BR>"
            Corpo = Corpo & "O arquivo anexo está zipado, por favor descompacte o seu conteúdo em uma pasta para poder enviar os arquivos para o site.<BR>"

            ''Envia o arquivo para o contador
            If ComCLSInternet.EnviarEmail(EmailContador, EmailCliente, ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("ECF", "Servidor SMTP", "smtp.mailer.example", "C:\Ms\Sellerionet\Sellerionet.ini"), "Arquivo Cotepe Zipado", Arquivo, Corpo, ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("ECF", "Usuario SMTP", "envio@mailer.example", "C:\Ms\Sellerionet\Sellerionet.ini"), ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("ECF", "Senha SMTP", "SMTP_PASSWORD", "C:\Ms\Sellerionet\Sellerionet.ini"), 25, False, True, "", False) = True Then
                ' SMTP server, user and password come from the ECF section of the application ini,
                ' falling back to fixed defaults; the port is fixed at 25.
                ComCLS.MontaMsgBox("E-mail enviado com sucesso !", 1, "Envio de e-mail")
            Else
                ComCLS.MontaMsgBox("Problemas ao enviar e-mail !", 3, "Envio de e-mail")
            End If

            ' Reached after either message, so True means a send was attempted, not that it
            ' succeeded.
            EnviaArquivoEmail = True
Sair:
        Catch MyError As Exception
            Call ComCLS.cErro.GravaLogErro(MyError, Nothing, "", True)
        End Try
    End Function

End Class
