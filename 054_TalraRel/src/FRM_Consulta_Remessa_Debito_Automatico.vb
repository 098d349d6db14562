' Searches stored automatic-debit remittance records and can write one of them back out as a file
' on disk. The filter combo decides which input controls are shown and which of five positional
' arguments btnProcurar passes to the DebitoAutomatico_Selecionar procedure, whose table is bound
' to gridRemessas. The focused grid row supplies the backup id that btnReGerarArquivo uses to
' fetch a file name and text from BackupArquivoRemessa. Pressing Enter in the value or end-date
' field starts the search, and exceptions in both database actions are passed to GravaLogErro.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class FRM_Consulta_Remessa_Debito_Automatico

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the file for the focused grid row from its stored copy, using the stored name as
    ''' the path to write.
    ''' </summary>
    Private Sub btnReGerarArquivo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReGerarArquivo.ItemClick
        Try
            Dim idBackupArquivoRemessa As Integer
            ' The cell value is implicitly converted to Integer on assignment, so a value that
            ' cannot convert raises an exception handled by the Catch below.
            idBackupArquivoRemessa = gvRemessas.GetRowCellValue(gvRemessas.FocusedRowHandle, colIdBackupArquivoRemessa)

            ' For an Integer, Nothing equals 0, so both tests reject a zero id before any query
            ' runs.
            If idBackupArquivoRemessa = Nothing OrElse idBackupArquivoRemessa = 0 Then
                MessageBox.Show(Me, "Não foi possível encontrar o arquivo relacionado ao débito selecionado.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim sql As String
            Dim sqlSelecionar As String = "SELECT [NomeArquivo], [TextoArquivo] FROM [BackupArquivoRemessa] " & _
                                          "WHERE [Id] = {0}"

            sql = String.Format(sqlSelecionar, idBackupArquivoRemessa)


            Dim dtbDados As DataTable = FuncoesDados.ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, True)

            ' When no backup row matches the id, nothing is written and no message is shown.
            If Not dtbDados Is Nothing AndAlso dtbDados.Rows.Count > 0 Then
                Dim nomeArquivo As String = dtbDados.Rows(0)("NomeArquivo").ToString
                Dim textoArquivo = dtbDados.Rows(0)("TextoArquivo").ToString

                ' Any existing file at that path is replaced, and the text is written in
                ' ISO-8859-1 (one byte per character) rather than the default UTF-8.
                If System.IO.File.Exists(nomeArquivo) Then
                    System.IO.File.Delete(nomeArquivo)
                End If

                System.IO.File.WriteAllText(nomeArquivo, textoArquivo, System.Text.Encoding.GetEncoding("ISO-8859-1"))
                MessageBox.Show(Me, "Arquivo " & nomeArquivo & " gerado com sucesso.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Indexes 0 to 2 use the single text box and index 3 swaps it for a date range; these indexes
    ''' must match the cases in btnProcurar_Click.
    ''' </summary>
    Private Sub cboFiltro_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFiltro.SelectedIndexChanged

        Select Case cboFiltro.SelectedIndex

            'NUM SEQUENCIAL DO ARQUIVO
            Case 0
                lblValorFiltro.Text = "NSA:"
                ' Only the NSA filter gets integer formatting, which is the case where the search
                ' converts the text with CLng.
                txtValorFiltro.Formatacao = Controles.TextoNumerico.TipoFormatacao.NUMERO_INTEIRO
                txtValorFiltro.Visible = True
                lblDataFim.Visible = False
                deDataInicio.Visible = False
                deDataFim.Visible = False
                txtValorFiltro.Focus()

                'CONVENIO
            Case 1
                lblValorFiltro.Text = "Código do Convênio:"
                txtValorFiltro.Formatacao = Controles.TextoNumerico.TipoFormatacao.NAO_DEFINIDO
                txtValorFiltro.Visible = True
                txtValorFiltro.Visible = True
                lblDataFim.Visible = False
                deDataInicio.Visible = False
                deDataFim.Visible = False
                txtValorFiltro.Focus()

                'LOJA
            Case 2
                lblValorFiltro.Text = "Nome da Loja:"
                txtValorFiltro.Formatacao = Controles.TextoNumerico.TipoFormatacao.NAO_DEFINIDO
                txtValorFiltro.Visible = True
                txtValorFiltro.Visible = True
                lblDataFim.Visible = False
                deDataInicio.Visible = False
                deDataFim.Visible = False
                txtValorFiltro.Focus()

            Case 3
                lblValorFiltro.Text = "Data Inicial:"
                txtValorFiltro.Formatacao = Controles.TextoNumerico.TipoFormatacao.NAO_DEFINIDO
                txtValorFiltro.Visible = False
                lblDataFim.Text = "Data Final:"
                lblDataFim.Visible = True
                deDataInicio.Visible = True
                deDataFim.Visible = True
                deDataInicio.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' Setting index 0 raises SelectedIndexChanged, so the form opens in NSA mode with the text box
    ''' focused.
    ''' </summary>
    Private Sub FRM_Consulta_Remessa_Debito_Automatico_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cboFiltro.SelectedIndex = 0
    End Sub

    Private Sub txtValorFiltro_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtValorFiltro.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The search is called directly with Nothing arguments, which btnProcurar_Click never
            ' reads.
            btnProcurar_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub deDataInicio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles deDataInicio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the start date only moves to the end date; the search runs from the
            ' end-date field.
            deDataFim.Focus()
        End If
    End Sub

    Private Sub deDataFim_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles deDataFim.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnProcurar_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnProcurar_Click(sender As System.Object, e As System.EventArgs) Handles btnProcurar.Click
        Try
            ' The empty-text check is skipped in date mode because the text box is hidden there.
            If String.IsNullOrEmpty(txtValorFiltro.Text.Trim) And Not cboFiltro.SelectedIndex = 3 Then
                MessageBox.Show(Me, "Utilize algum critério para pesquisa.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValorFiltro.Focus()
                Exit Sub
            End If

            Dim sqlFiltro, sql As String
            ' The procedure receives five positional arguments: NSA, convênio, loja, start date
            ' and end date, with unused slots set to NULL.
            Dim sqlSelecionar As String = "DebitoAutomatico_Selecionar {0}"

            'limpa os filtros
            sqlFiltro = ""

            Select Case cboFiltro.SelectedIndex

                Case 0
                    ' For example, the text "123" yields "123, NULL, NULL, NULL, NULL";
                    ' non-numeric text makes CLng throw, and the Catch logs it.
                    sqlFiltro = CLng(txtValorFiltro.Text).ToString() & ", NULL, NULL, NULL, NULL"

                Case 1
                    sqlFiltro = " NULL, " + FuncoesDados.C_strCampo(Me.txtValorFiltro.Text, False, 1, False) + ", NULL, NULL, NULL"

                Case 2
                    sqlFiltro = " NULL, NULL, " + FuncoesDados.C_strCampo(Me.txtValorFiltro.Text, False, 1, False) + ", NULL, NULL"

                Case 3
                    ' The start date is set to 00:00:00 and the end date to 23:59:59, so both
                    ' boundary days are fully included; picking the same date twice covers that
                    ' whole day.
                    sqlFiltro = " NULL, NULL, NULL, " & Util.Conversoes.Converters.crtdtHora(deDataInicio.EditValue & " 00:00:00") & ", " & Util.Conversoes.Converters.crtdtHora(deDataFim.EditValue & " 23:59:59")

                Case Else
                    MessageBox.Show(Me, "Tipo de busca selecionado é inválido.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboFiltro.Focus()
                    Exit Sub

            End Select

            ' For the NSA example this produces "DebitoAutomatico_Selecionar 123, NULL, NULL,
            ' NULL, NULL", and the returned table replaces the grid's data source.
            sql = String.Format(sqlSelecionar, sqlFiltro)
            gridRemessas.DataSource = FuncoesDados.ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, True)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub
End Class
