' Lists the zipped cash-closing files found in a fixed folder in a DevExpress grid and reprints
' the one the user picks. Load only shows a busy indicator and starts Timer1. The first tick stops
' the timer and runs PageLoad, which calls CarregaFechamentosGrade to rebuild the table through
' PreparaDataset and turn each file name into columns. Enter on the grid or the print button calls
' PrintArquivoEscolhido, which unzips the chosen file beside itself, either copies the text into a
' spool folder or sends it through UsarECF, and then deletes the extracted text. The form closes
' only through CloseFRM, which sets AllowCloseFRM before calling Close.
Imports ClassesMisterChefNet
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports System.IO.directory
Public Class Frm_Reimpressao_Caixas
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set only by CloseFRM. The Closing handler cancels any close while it is False.
    ''' </summary>
    Dim AllowCloseFRM As Boolean
    ''' <summary>
    ''' Rebuilt by PreparaDataset on each load. DtCaixas becomes the grid's source once
    ''' CarregaFechamentosGrade adds it to DsCaixas.
    ''' </summary>
    Dim DsCaixas As DataSet
    Dim DtCaixas As DataTable
    ''' <summary>
    ''' Row buffer that CarregaFechamentosGrade reuses for each file it reads.
    ''' </summary>
    Dim DataRow As DataRow


    ''' <summary>
    ''' Does no loading itself. Enabling Timer1 defers PageLoad until after Load returns, and
    ''' PbAguarde stays visible meanwhile.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            PbAguarde.Visible = True
            Timer1.Enabled = True

        Catch Exp As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when CarregaFechamentosGrade succeeds, and Timer1_Tick closes the form on
    ''' False. An exception is reported and also leaves False.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad1"

        Try


            UsarCLS.FormularioProgramaErro = "Reimpressao de Caixas"
            UsarCLS.ExeProgramaErro = "TalraRel"

            If CarregaFechamentosGrade() = False Then

                PageLoad = False

                Exit Function

            End If

            PageLoad = True


        Catch Exp As Exception

            UsarCLS.MontaMsgErro(Exp.Message, True)
            UsarCLS.MontaInsertErro(Exp.Message)

        End Try


    End Function

    ''' <summary>
    ''' Builds a new DataSet and an empty table named Tabela with the columns the file-name parser
    ''' fills. Only Data Caixa is typed DateTime; the rest keep DataColumn's default type. A new
    ''' table is created on every call, so earlier rows are dropped rather than appended to.
    ''' </summary>
    Private Function PreparaDataset() As Boolean

        PreparaDataset = False

        UsarCLS.RotinaErro = "PreparaDataset"

        Try

            DsCaixas = New DataSet
            DtCaixas = New DataTable

            Dim DataColumn1 As New DataColumn
            Dim DataColumn2 As New DataColumn
            Dim DataColumn3 As New DataColumn
            Dim DataColumn4 As New DataColumn
            Dim DataColumn5 As New DataColumn
            Dim DataColumn6 As New DataColumn
            Dim DataColumn7 As New DataColumn
            Dim DataColumn8 As New DataColumn

            DsCaixas.Tables.Clear()

            DtCaixas.TableName = "Tabela"

            DataColumn1.ColumnName = "Arquivo"
            DtCaixas.Columns.Add(DataColumn1)

            DataColumn2.ColumnName = "Data Caixa"
            DataColumn2.DataType = System.Type.GetType("System.DateTime")
            DtCaixas.Columns.Add(DataColumn2)

            DataColumn3.ColumnName = "Nº Fechamento"
            DtCaixas.Columns.Add(DataColumn3)

            DataColumn4.ColumnName = "Nº Caixa"
            DtCaixas.Columns.Add(DataColumn4)

            DataColumn5.ColumnName = "Loja"
            DtCaixas.Columns.Add(DataColumn5)

            DataColumn6.ColumnName = "Produtos Vendidos"
            DtCaixas.Columns.Add(DataColumn6)

            DataColumn7.ColumnName = "Período"
            DtCaixas.Columns.Add(DataColumn7)


            PreparaDataset = True


        Catch Exp As Exception

            UsarCLS.MontaMsgErro(Exp.Message, True)
            UsarCLS.MontaInsertErro(Exp.Message)

        End Try

    End Function

    ''' <summary>
    ''' Scans the Impressos folder for LJ*.zip files and turns each name into a grid row by fixed
    ''' character positions. The busy indicator and wait cursor are reset in Finally whatever
    ''' happens.
    ''' </summary>
    Private Function CarregaFechamentosGrade() As Boolean

        CarregaFechamentosGrade = False

        UsarCLS.RotinaErro = "CarregaFechamentosGrade"
        Try
            Dim Arquivo As IO.FileInfo
            Dim DiretorioArq As String

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            Dim ClassesInternet As New ClassesInternet

            ClassesInternet.CaminhoImportacao()

            Dim dirInfo As New IO.DirectoryInfo("C:\Ms\MisterChefNet\Dados\Fechamentos\Impressos\")

            DiretorioArq = "C:\Ms\MisterChefNet\Dados\Fechamentos\Impressos\"

            PreparaDataset()

            Dim CaixaMaster As Boolean = False

            For Each Arquivo In dirInfo.GetFiles("LJ*.zip")

                ' Two name layouts are read. A 36-character name has a four-character Loja at 3–6,
                ' Caixa at 9–11, day 14–15, month 16–17, year 18–21, Fechamento 24–27 and Período
                ' 31–32. Any other length is read with a five-character Loja and every later field
                ' shifted one place right.
                If Len(Arquivo.Name) = 36 Then

                    DataRow = DtCaixas.NewRow

                    DataRow("Arquivo") = Arquivo.Name
                    DataRow("Loja") = Mid(Arquivo.Name, 3, 4)
                    DataRow("Nº Caixa") = Mid$(Arquivo.Name, 9, 3)
                    ' Day, month and year are joined with slashes, and the string is converted
                    ' when stored in the DateTime column. A name whose characters do not form a
                    ' valid date throws, and the catch then ends the scan with False.
                    DataRow("Data Caixa") = Mid$(Arquivo.Name, 14, 2) & "/" & Mid$(Arquivo.Name, 16, 2) & "/" & Mid$(Arquivo.Name, 18, 4)
                    DataRow("Nº Fechamento") = Mid$(Arquivo.Name, 24, 4)
                    DataRow("Período") = Mid$(Arquivo.Name, 31, 2)

                    DtCaixas.Rows.Add(DataRow)

                    CaixaMaster = True

                Else

                    DataRow = DtCaixas.NewRow

                    DataRow("Arquivo") = Arquivo.Name
                    DataRow("Loja") = Mid(Arquivo.Name, 3, 5)
                    DataRow("Nº Caixa") = Mid$(Arquivo.Name, 10, 3)
                    DataRow("Data Caixa") = Mid$(Arquivo.Name, 15, 2) & "/" & Mid$(Arquivo.Name, 17, 2) & "/" & Mid$(Arquivo.Name, 19, 4)
                    DataRow("Nº Fechamento") = Mid$(Arquivo.Name, 25, 4)
                    DataRow("Período") = Mid$(Arquivo.Name, 32, 2)

                    DtCaixas.Rows.Add(DataRow)

                    CaixaMaster = True


                End If

            Next

            ' When no file matches, the table is never attached, so the grid's data source is left
            ' as it was.
            If CaixaMaster = True Then

                DsCaixas.Tables.Add(DtCaixas)

                GridControl2.DataSource = DsCaixas.Tables(0)

            End If

            CarregaFechamentosGrade = True

        Catch Exp As Exception

            UsarCLS.MontaMsgErro(Exp.Message, True)
            UsarCLS.MontaInsertErro(Exp.Message)

        Finally

            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form through CloseFRM, so the Closing handler lets it through.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then

                CloseFRM()
                e.Handled = False

                Exit Sub

            End If

        Catch Exp As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The only path to a real close: raising AllowCloseFRM first is what stops the Closing handler
    ''' from cancelling.
    ''' </summary>
    Private Sub CloseFRM()

        Try

            AllowCloseFRM = True

            Me.Close()

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Keeps every group expanded after the user groups by a column.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            ' Disabled first so the load runs once instead of on every tick. If the load fails,
            ' the form closes.
            Timer1.Enabled = False

            If PageLoad() = False Then

                CloseFRM()

            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every close is cancelled unless CloseFRM set AllowCloseFRM first. A failed load also closes
    ''' through CloseFRM.
    ''' </summary>
    Private Sub FRM_Reimpressao_Caixas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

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
    ''' This button and the grid's Enter key share the same print routine.
    ''' </summary>
    Private Sub PbMenuImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimir.Click

        Try

            PrintArquivoEscolhido()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                PrintArquivoEscolhido()
                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reprints the file of the focused grid row. An empty grid or no focused row returns True
    ''' without doing anything. A failed extraction shows a message and returns False.
    ''' </summary>
    Private Function PrintArquivoEscolhido() As Boolean

        PrintArquivoEscolhido = False

        Try

            If GridView1.DataRowCount = 0 Then

                PrintArquivoEscolhido = True
                Exit Function

            End If

            If GridView1.FocusedRowHandle < 0 Then
                PrintArquivoEscolhido = True

                Exit Function

            End If

            Dim Arquivo, ArquivoTxt As String
            Dim DiretorioArq As String = "C:\Ms\MisterChefNet\Dados\Fechamentos\Impressos\"

            Arquivo = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Arquivo")

            ' Swaps the four-character .zip extension for .txt. For example, a 36-character zip
            ' name gives its first 32 characters plus .txt, the name the extraction writes in the
            ' same folder.
            ArquivoTxt = Mid(Arquivo, 1, Len(Arquivo) - 4) & ".txt"

            ' ConfigSenhaZip is passed as text as the archive password.
            If ZipExtrairArquivo(AxActiveZip1, DiretorioArq, Arquivo, DiretorioArq, ArquivoTxt, CStr(ConfigSenhaZip)) = False Then

                MontaMsgBox("Erro ao extrair arquivo " & Arquivo, 3, UsarCLS.paf_nome)

                Exit Function

            End If

            Dim FechamentoCaixa As String
            Dim Linha As String
            Dim RelContLinha As Integer

            FechamentoCaixa = UsarCLS.LeArquivoTexto("C:\Ms\MisterChefNet\Dados\Fechamentos\Impressos\" & ArquivoTxt, True)

            ' The second line of the extracted text names the target machine. It is trimmed and
            ' upper-cased before it is compared with UsarCLS.ConsultaNomePC to pick the local or a
            ' remote spool.
            Linha = UsarCLS.Le_Linha(FechamentoCaixa, 2)

            If UsarCLS.VerificaImprimirECF = False Then
                If Trim(UCase(Linha)) = UsarCLS.ConsultaNomePC Then

                    ' An existing copy is deleted first because File.Copy without the overwrite
                    ' flag throws when the destination exists.
                    If System.IO.File.Exists("C:\Ms\Spool\" & ArquivoTxt) Then
                        System.IO.File.Delete("C:\Ms\Spool\" & ArquivoTxt)
                    End If
                    If System.IO.File.Exists(DiretorioArq & ArquivoTxt) Then
                        System.IO.File.Copy(DiretorioArq & ArquivoTxt, "C:\Ms\Spool\" & ArquivoTxt)
                    End If

                Else

                    ' For another machine, the text goes to the Spool share on the host named by
                    ' that line, through a UNC path, with the same delete-then-copy order.
                    If System.IO.File.Exists("\\" & Linha & "\Spool\" & ArquivoTxt) Then
                        System.IO.File.Delete("\\" & Linha & "\Spool\" & ArquivoTxt)
                    End If
                    If System.IO.File.Exists(DiretorioArq & ArquivoTxt) Then
                        System.IO.File.Copy(DiretorioArq & ArquivoTxt, "\\" & Linha & "\Spool\" & ArquivoTxt)
                    End If

                End If
            Else

                For RelContLinha = 1 To 12 '1 a 12 pois despreza a funcao de indicar o periferico ter sido fexchado
                    Dim PosicaoLinha As Integer
                    ' Each pass drops everything up to and including the first line feed, so
                    ' twelve passes remove the first twelve lines.
                    PosicaoLinha = InStr(FechamentoCaixa, vbLf)

                    FechamentoCaixa = Mid(FechamentoCaixa, PosicaoLinha + 1, Len(FechamentoCaixa) - 1)

                Next RelContLinha

                ' Removes the 999 marker together with the PulaLinhaImpressao sequences around it
                ' before the text is formatted.
                FechamentoCaixa = Replace(FechamentoCaixa, UsarCLS.PulaLinhaImpressao & "999" & UsarCLS.PulaLinhaImpressao, "")

                UsarCLS.CarregaFonteImpressao(UsarCLS.ConexaoDadosLocal, "CAIXA", "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI", UsarCLS.TerminalNumero)

                Dim ImpressoraTextoECF As String

                ' ExpandidoECF receives the text with the Expandido and Normal settings for the
                ' configured model. Its result is what ImprimeRelatorioGerencialECF prints under
                ' the title FECH. DE CAIXA.
                ImpressoraTextoECF = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, FechamentoCaixa, UsarCLS.Expandido, UsarCLS.Normal)

                UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, ImpressoraTextoECF, "FECH. DE CAIXA", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True)

            End If

            ' The extracted text is removed after either path, while the zip stays in the folder,
            ' so the same closing can be reprinted.
            If System.IO.File.Exists(DiretorioArq & ArquivoTxt) Then
                System.IO.File.Delete(DiretorioArq & ArquivoTxt)
            End If

            MontaMsgBox("Impressao solicitada !", 1, UsarCLS.paf_nome)

        Catch Exp As Exception

            UsarCLS.MontaMsgErro(Exp.Message, True)
            UsarCLS.MontaInsertErro(Exp.Message)


        End Try

    End Function

    ''' <summary>
    ''' Closes through CloseFRM, the same way as Escape.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try

            CloseFRM()

        Catch ex As Exception

        End Try
    End Sub
End Class
