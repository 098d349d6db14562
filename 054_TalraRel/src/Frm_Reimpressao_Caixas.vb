' Lists saved cash-register closing archives (LJ*.zip) from the printed-closings folder in a grid
' and reprints the one the user picks. Load only shows the wait label and starts Timer1. The tick
' stops the timer and runs PageLoad, which sets the shared error-context fields and calls
' CarregaFechamentosGrade to rebuild DtCaixas from the file names and bind it to GridControl2.
' Enter on the grid or the print menu item calls PrintArquivoEscolhido, which unzips the chosen
' archive beside itself, sends its text to one of three outputs and deletes the text copy.
' AllowCloseFRM is set only in CloseFRM and gates the Closing handler.
Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Public Class Frm_Reimpressao_Caixas

    Dim AllowCloseFRM As Boolean
    ''' <summary>
    ''' Rebuilt from scratch by PreparaDataset on every load, so rows from an earlier load are
    ''' discarded.
    ''' </summary>
    Private DsCaixas As DataSet
    Private DtCaixas As DataTable
    ''' <summary>
    ''' Does no loading itself. The work runs from Timer1 once Load has returned.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.lblAguarde.Visible = True
            Me.Timer1.Enabled = True

        Catch exP As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Returns False when the grid could not be filled, and Timer1_Tick then closes the form. The
    ''' two ClasseFuncoesGerais fields are set before any step that can report an error.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim retorno As Boolean = False
        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Reimpressao de Caixas"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            If CarregaFechamentosGrade() = False Then
                retorno = False
                Exit Function
            End If

            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno

    End Function
    ''' <summary>
    ''' Only "Data Caixa" is typed (DateTime); the other columns keep the DataColumn default of
    ''' String. "Produtos Vendidos" is declared here, but CarregaFechamentosGrade never fills it.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        Dim retorno As Boolean = False
        'Tabela temporária de controle
        Dim ColunaArquivo As DataColumn
        Dim ColunaDataCaixa As DataColumn
        Dim ColunaNFechamento As DataColumn
        Dim ColunaNCaixa As DataColumn
        Dim ColunaLoja As DataColumn
        Dim ColunaProdutosVendidos As DataColumn
        Dim ColunaPeriodo As DataColumn
        Try
            DsCaixas = New DataSet
            DtCaixas = New DataTable
            ColunaArquivo = New DataColumn
            ColunaDataCaixa = New DataColumn
            ColunaNFechamento = New DataColumn
            ColunaNCaixa = New DataColumn
            ColunaLoja = New DataColumn
            ColunaProdutosVendidos = New DataColumn
            ColunaPeriodo = New DataColumn
            DsCaixas.Tables.Clear()
            DtCaixas.TableName = "Tabela"
            ColunaArquivo.ColumnName = "Arquivo"
            DtCaixas.Columns.Add(ColunaArquivo)
            ColunaDataCaixa.ColumnName = "Data Caixa"
            ColunaDataCaixa.DataType = Type.GetType("System.DateTime")
            DtCaixas.Columns.Add(ColunaDataCaixa)
            ColunaNFechamento.ColumnName = "Nº Fechamento"
            DtCaixas.Columns.Add(ColunaNFechamento)
            ColunaNCaixa.ColumnName = "Nº Caixa"
            DtCaixas.Columns.Add(ColunaNCaixa)
            ColunaLoja.ColumnName = "Loja"
            DtCaixas.Columns.Add(ColunaLoja)
            ColunaProdutosVendidos.ColumnName = "Produtos Vendidos"
            DtCaixas.Columns.Add(ColunaProdutosVendidos)
            ColunaPeriodo.ColumnName = "Período"
            DtCaixas.Columns.Add(ColunaPeriodo)
            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
    ''' <summary>
    ''' Scratch row shared at class level; every file still gets its own NewRow before being added.
    ''' </summary>
    Dim DataRow As DataRow
    ''' <summary>
    ''' Builds one grid row per LJ*.zip, parsing store, register, date, closing number and period
    ''' from fixed character positions in the file name. Returns True even when nothing matched; in
    ''' that case the table is not attached and the grid keeps its previous DataSource.
    ''' </summary>
    Private Function CarregaFechamentosGrade() As Boolean
        Dim retorno As Boolean = False

        Dim objConsulta As FileInfo
        Dim diretorioDestino As String

        Try
            Me.lblAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Dim _Chat As New ClassesInternet()


            ' Runs before the folder is listed. GetFiles below throws if the Impressos folder does
            ' not exist, and the catch then reports the error and returns False.
            _Chat.CriarCaminhoImportacao("c:\ms\misterchefnet\PDV\")

            diretorioDestino = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\Impressos\"

            ' Must come before the loop so that DtCaixas has its columns when NewRow is called.
            PreparaDataset()

            Dim FoiAdicionado As Boolean = False
            Dim objDirectory As New DirectoryInfo(diretorioDestino)


            For Each objConsulta In objDirectory.GetFiles("LJ*.zip")

                ' A 36-character name has a 4-character store code: chars 3-6 store, 9-11
                ' register, 14-15, 16-17 and 18-21 the date parts, 24-27 closing, 31-32 period.
                ' Any other length takes the else branch. It reads a 5-character store and shifts
                ' every later field one position right (register 10-12, date parts from 15,
                ' closing 25-28, period 32-33).
                If Len(objConsulta.Name) = 36 Then
                    DataRow = DtCaixas.NewRow()
                    DataRow("Arquivo") = objConsulta.Name
                    DataRow("Loja") = Mid(objConsulta.Name, 3, 4)
                    DataRow("Nº Caixa") = Mid(objConsulta.Name, 9, 3)
                    ' The three date parts are joined with slashes as text and stored in the
                    ' DateTime-typed column.
                    DataRow("Data Caixa") = Mid(objConsulta.Name, 14, 2) & "/" & _
                                            Mid(objConsulta.Name, 16, 2) & "/" & _
                                            Mid(objConsulta.Name, 18, 4)
                    DataRow("Nº Fechamento") = Mid(objConsulta.Name, 24, 4)
                    DataRow("Período") = Mid(objConsulta.Name, 31, 2)

                    DtCaixas.Rows.Add(DataRow)
                    FoiAdicionado = True

                Else
                    DataRow = DtCaixas.NewRow()
                    DataRow("Arquivo") = objConsulta.Name
                    DataRow("Loja") = Mid(objConsulta.Name, 3, 5)
                    DataRow("Nº Caixa") = Mid(objConsulta.Name, 10, 3)
                    DataRow("Data Caixa") = Mid(objConsulta.Name, 15, 2) & "/" & _
                                            Mid(objConsulta.Name, 17, 2) & "/" & _
                                            Mid(objConsulta.Name, 19, 4)
                    DataRow("Nº Fechamento") = Mid(objConsulta.Name, 25, 4)
                    DataRow("Período") = Mid(objConsulta.Name, 32, 2)

                    DtCaixas.Rows.Add(DataRow)
                    FoiAdicionado = True
                End If
            Next

            ' Attaches the table only when at least one row was added.
            If FoiAdicionado Then

                DsCaixas.Tables.Add(DtCaixas)
                Me.GridControl2.DataSource = DsCaixas.Tables(0)
            End If

            retorno = True
            ' Exit Try leaves the block, but the Finally still hides the label and restores the
            ' cursor.
            Exit Try

        Catch exP As Exception
            MontaMsgErro(exP.Message, True)
            MontaInsertErro(exP.Message)
        Finally
            Me.lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Return retorno
    End Function
    ''' <summary>
    ''' Escape goes through CloseFRM so that the Closing handler lets the close through.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.Escape
                    CloseFRM()
                    e.Handled = False
            End Select
        Catch exP As Exception
        Finally
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            AllowCloseFRM = True
            Me.Close()
        Catch exP As Exception
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Reopens every group each time grouping changes, so rows are not left under collapsed
    ''' headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            Me.GridView1.ExpandAllGroups()
        Catch exP As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The debugger steps over this handler. It disables the timer first so PageLoad runs once per
    ''' enable. A failed load closes the form through CloseFRM.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try
            Me.Timer1.Enabled = False
            If PageLoad() = False Then
                CloseFRM()
                Exit Sub
            End If

        Catch exP As Exception
        Finally

        End Try
    End Sub
    Private Sub FRM_Reimpressao_Caixas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Closing is cancelled unless CloseFRM set AllowCloseFRM first. Escape, Fim and a failed
            ' load are the only paths that set it, and the form has no control box.
            If AllowCloseFRM Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch exP As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Enter triggers the same print as the menu item.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Return
                    PrintArquivoEscolhido()
                    e.Handled = False
            End Select
        Catch exP As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Reprints the focused row's archive. It returns False after a failed extraction or an empty
    ''' text. It returns True when there is nothing to print or the request went out.
    ''' </summary>
    Private Function PrintArquivoEscolhido() As Boolean
        Dim retorno As Boolean = False

        Try


            ' With no rows, or with a negative focused handle (a group row or none), there is
            ' nothing to print, and this counts as success.
            If Me.GridView1.DataRowCount = 0 Then
                retorno = True
                Return retorno
            End If
            If Me.GridView1.FocusedRowHandle < 0 Then
                retorno = True
                Return retorno
            End If
            Dim strPath As String = "C:\Ms\Misterchefnet\PDV\Dados\Fechamentos\Impressos\"
            Dim strArquivo As String = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Arquivo")
            ' Replaces the last four characters with .txt. For example, a name ending .zip gives
            ' the same name ending .txt, which is extracted and read below.
            Dim strArquivoTxT As String = Mid(strArquivo, 1, Len(strArquivo) - 4) & ".txt"
            If ZipHelper.ZipExtrairArquivo(strPath, strArquivo, strPath, strArquivoTxT, ConfigSenhaZip, True) = False Then
                MontaMsgBox("Erro ao extrair arquivo " & strArquivo, 3, Config.paf_nome)
                Exit Function
            End If
            ' An empty or whitespace result is treated as a missing file. Otherwise Le_Linha(…, 2)
            ' supplies comPCInicial, which only the spool branch uses.
            Dim auxConteudoFechamento As String = Util.FileIO.LeArquivoTexto("C:\Ms\Misterchefnet\PDV\Dados\Fechamentos\Impressos\" & strArquivoTxT, True)
            Dim comPCInicial As String
            If String.IsNullOrWhiteSpace(auxConteudoFechamento) Then
                MontaMsgBox("Não foi possível encontrar o arquivo de fechamento da data selecionada.", 3, Config.paf_nome)
                Exit Function
            Else
                comPCInicial = Util.FileIO.Le_Linha(auxConteudoFechamento, 2)
            End If
            Dim linha As Integer
            Dim pos As Integer
            Dim conteudoDepois As String

            ' Exactly one output is used. Offline modes, or printing reports on the register
            ' printer, produce a print file. Otherwise, when VerificaImprimirECF(False) is False,
            ' the text file is copied to a spool folder. In all remaining cases it is printed as
            ' an ECF management report.
            If Config.MODO_SISTEMA = ModoSistema.ModoOffLine Or Config.MODO_SISTEMA = ModoSistema.ModoOffLine_PAF Or FuncoesDados.ComCLS.ImprimirRelatoriosNaImpressoraCaixa() Then
                ' Each pass cuts everything up to and including the first LF, removing 15 leading
                ' lines. The Multiline regex then deletes whole lines that begin with 997, 998 or
                ' 999, together with their CRLF.
                For linha = 1 To 15
                    pos = InStr(auxConteudoFechamento, vbLf)
                    auxConteudoFechamento = Mid(auxConteudoFechamento, pos + 1, Len(auxConteudoFechamento) - 1)
                Next
                conteudoDepois = System.Text.RegularExpressions.Regex.Replace(auxConteudoFechamento, "^99[789].*\r\n", "", System.Text.RegularExpressions.RegexOptions.Multiline)
                FuncoesDados.ComCLS.CriarArquivoImpressao(Config.ConexaoDadosLocal, "CAIXA", conteudoDepois, "C:\ms\misterchefnet\misterchefnet.ini", "", True)
            ElseIf Not FuncoesDados.ComCLS.VerificaImprimirECF(False) Then
                Dim strDestino As String
                ' The name from the file, trimmed and upper-cased, is compared with this PC's
                ' name. A match spools to the local C:\Ms\Spool; otherwise the file goes to that
                ' machine's Spool share over UNC.
                If Trim(UCase(comPCInicial)) = Config.ConsultaNomePC() Then
                    strDestino = "C:\Ms\Spool\" & strArquivoTxT
                Else
                    strDestino = "\\" & comPCInicial & "\Spool\" & strArquivoTxT
                End If
                ' File.Copy without overwrite throws if the target exists, so any old copy is
                ' deleted first.
                If File.Exists(strDestino) Then
                    File.Delete(strDestino)
                End If
                If File.Exists(strPath & strArquivoTxT) Then
                    File.Copy(strPath & strArquivoTxT, strDestino)
                End If
            Else
                ' This path skips only 12 leading lines. It removes "999" only where it sits
                ' between two PulaLinhaImpressao sequences.
                For linha = 1 To 12
                    pos = InStr(auxConteudoFechamento, vbLf)
                    auxConteudoFechamento = Mid(auxConteudoFechamento, pos + 1, Len(auxConteudoFechamento) - 1)
                Next
                auxConteudoFechamento = Replace(auxConteudoFechamento, FuncoesDados.ComCLS.PulaLinhaImpressao & "999" & FuncoesDados.ComCLS.PulaLinhaImpressao, "")
                ' The print font is loaded first. ExpandidoECF then formats the text, and that
                ' formatted text is what is printed under the title FECH. DE CAIXA.
                FuncoesDados.ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, "CAIXA", "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI", Config.TerminalNumero)
                Dim strRelatorio As String = FuncoesDados.ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, auxConteudoFechamento, FuncoesDados.ComCLS.Expandido, FuncoesDados.ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, strRelatorio, "FECH. DE CAIXA", Config.ConfigEstado, FuncoesDados.ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto(), True, "")
            End If
            ' Only the extracted text is removed, so the zip remains and can be reprinted. The
            ' early exits above skip this delete.
            If File.Exists(strPath & strArquivoTxT) Then
                File.Delete(strPath & strArquivoTxT)
            End If
            MontaMsgBox("Impressao solicitada !", 1, Config.paf_nome)
            retorno = True
        Catch exp As Exception
            MontaMsgErro(exp.Message, True)
            MontaInsertErro(exp.Message)
        End Try
        Return retorno

    End Function
    ''' <summary>
    ''' Fim closes the form through CloseFRM, which the Closing handler requires.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch exP As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Menu counterpart of Enter on the grid.
    ''' </summary>
    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        Try
            PrintArquivoEscolhido()
        Catch exP As Exception
        Finally
        End Try
    End Sub
End Class
