' Reconciles a bank's automatic-debit return file against the store's receivables.
' btnArquivo_Click reads the chosen .rem file and shows its header and detail records.
' ValidarOperacaoConfirmada marks rows that are already reconciled. Each time a row gains focus,
' GetInformacoesDocumento takes the document number from the row's UsoDaEmpresa column and
' SelecionarRegistroRecebimento loads the matching receivable into registroRecebimento. The
' confirm button then acts on that shared record by return code: "00" posts and writes off the
' receivable, and "99" deletes it and flags the remittance as cancelled.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports System.Text
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.Pessoa
Imports DevExpress.XtraEditors

''' <summary>
''' The form keeps no per-row cache; the fields below always describe only the currently focused
''' return record.
''' </summary>
Public Class FRM_Compensa_Debito_Automatico

#Region "Variáveis"

    'Foco da linha
    Dim FocusLinha As Double
    ''' <summary>
    ''' Written by GetInformacoesDocumento and read by the callers of SelecionarRegistroRecebimento,
    ''' so the first must run before the second.
    ''' </summary>
    Private Property NumeroDocumento As Integer
    Private Property NumeroLoja As Integer

    ''' <summary>
    ''' Matches every non-digit character, so Replace keeps only digits; for example "DOC-00123"
    ''' becomes "00123", which converts to 123.
    ''' </summary>
    Private Property rgx As New System.Text.RegularExpressions.Regex("[^\d]")

    ''' <summary>
    ''' Holds the receivable for the focused document, and both ConfirmarDebito and
    ''' ConfirmarCancelamento act on it; it is replaced only when a query returns rows.
    ''' </summary>
    Private Property registroRecebimento As New RegistroRecebimento

#End Region 'Fim Variáveis

#Region "Métodos"
    Private Sub GetInformacoesDocumento()

        If gvRegistroArquivoRetorno.FocusedRowHandle >= 0 Then
            Dim FocusedRowHandle As Integer = gvRegistroArquivoRetorno.FocusedRowHandle

            ' Non-digits are stripped from the cell value before it is converted to Integer. When
            ' no row is focused, NumeroDocumento keeps its previous value.
            NumeroDocumento = CInt(rgx.Replace(CStr(gvRegistroArquivoRetorno.GetRowCellValue(FocusedRowHandle, "UsoDaEmpresa")), ""))
        End If
    End Sub

    Private Sub SelecionarRegistroRecebimento(ByVal numeroDocumento As Integer)

        'cria o SQL
        Dim dContas As String
        ' The document number and the user's store are passed as the two parameters of the stored
        ' procedure.
        dContas = String.Format("Execute GetRecebimentoDebitoAutomatico {0}, {1}", numeroDocumento, ComCLS.ConfigUsuarioLoja)

        Dim datatable As DataTable = ComCLS.GetDataTable(Configuracoes.Config.ConexaoDados, dContas, True)

        ' The grid shows every row returned, but only the first row is copied into
        ' registroRecebimento below.
        gridRegistroCalendarioRecebimento.DataSource = datatable


        ' When no rows come back, registroRecebimento keeps the previous document's data;
        ' ConfirmarDebito still stops on the empty grid through its RowCount check.
        If datatable.Rows.Count > 0 Then
            registroRecebimento = New RegistroRecebimento
            registroRecebimento.Compensado = datatable.Rows(0)("Compensado")
            registroRecebimento.DataVencimento = datatable.Rows(0)("Data Vencimento")
            registroRecebimento.Taxa = datatable.Rows(0)("Taxa")
            registroRecebimento.ContaDeposito = datatable.Rows(0)("Conta Depósito")
            registroRecebimento.NomeContaDeposito = datatable.Rows(0)("Nome Conta")
            registroRecebimento.NumeroControle = datatable.Rows(0)("N Controle")
            registroRecebimento.DataCaixa = datatable.Rows(0)("Data Caixa")
            registroRecebimento.NumeroCaixa = datatable.Rows(0)("Nº Caixa")
            registroRecebimento.NumeroFechamento = datatable.Rows(0)("Nº Fechamento")
            registroRecebimento.TipoPagamento = datatable.Rows(0)("Tipo Pagamento")
            registroRecebimento.ValorTotal = datatable.Rows(0)("Valor Total")
            registroRecebimento.ValorLiquido = datatable.Rows(0)("Valor Líquido")
            registroRecebimento.Cartao = datatable.Rows(0)("Cartão")
            registroRecebimento.Ticket = datatable.Rows(0)("Ticket")
            registroRecebimento.DataHoraAbertura = datatable.Rows(0)("Data/Hora Abertura")
            registroRecebimento.PlanoContas1 = datatable.Rows(0)("Plano Contas 1")
            registroRecebimento.PlanoContas2 = datatable.Rows(0)("Plano Contas 2")

            ' This number links the receivable to ControleRemessaDebitoAutomatico and to the
            ' Recebimentos delete in the cancellation path.
            registroRecebimento.NumeroDocumentoDebitoAutomatico = datatable.Rows(0)("NumeroDocumentoDebitoAutomatico")
        End If

    End Sub

    Private Sub ConfirmarDebito()


        If gvRegistroArquivoRetorno.FocusedRowHandle >= 0 Then

            ' The receivable grid is bound to the last query, so zero rows here means no
            ' receivable exists for this document.
            If gvRegistroCalendarioRecebimento.RowCount <= 0 Then
                MessageBox.Show(Me, "Não exite registro para compensar!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' This blocks posting the same receivable twice; the flag is set again at the end of
            ' this method after a successful write-off.
            If registroRecebimento.Compensado Then
                MessageBox.Show(Me, "Registro já compensado!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            If MessageBox.Show(Me, "Confirmar Compensação?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return
            End If



            ' The first step writes the amount into the cash ledger, with a history text built
            ' from the cash-day date, closing number and register number. A False result aborts
            ' the method before any write-off.
            If ComCLS.CalendarioInsertFinanceiro(Configuracoes.Config.ConexaoDados, _
                                              registroRecebimento.ContaDeposito, FuncoesDados.ComCLS.ConfigUsuarioLoja, registroRecebimento.DataHoraAbertura, registroRecebimento.ValorLiquido, _
                                              Nothing, Configuracoes.Config.ConfigUsuarioNome, registroRecebimento.ValorTotal, registroRecebimento.NumeroControle, registroRecebimento.TipoPagamento, _
                                              registroRecebimento.NumeroFechamento, registroRecebimento.NumeroCaixa, registroRecebimento.PlanoContas1, registroRecebimento.PlanoContas2, CStr(0), _
                                              "MOVIMENTO DO DIA " & CDate(registroRecebimento.DataCaixa).ToShortDateString & " - FECHAMENTO " & registroRecebimento.NumeroFechamento & " - CAIXA " & registroRecebimento.NumeroCaixa, CStr(DateTime.Now), _
                                              registroRecebimento.DataVencimento, Nullo, False) = False Then

                MessageBox.Show(Me, "Erro ao inserir recebimento no Livro Caixa", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The write-off runs only after the ledger insert succeeded, and a failure here leaves
            ' the grids and the remittance control unchanged.
            If ComCLS.CalendarioRealizaBaixa(Configuracoes.Config.ConexaoDados, _
                                             registroRecebimento.NumeroControle, ClasseFuncoesGerais.ConfigLoja, True, _
                                             Configuracoes.Config.ConfigUsuarioNome, CStr(DateTime.Now)) = False Then
                MessageBox.Show(Me, "Erro ao compensar o recebimento", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The next lines mirror the database state on screen and in memory, so a second click
            ' reports the record as already reconciled.
            Dim FocusedRowHandle As Integer = gvRegistroArquivoRetorno.FocusedRowHandle
            gvRegistroArquivoRetorno.SetRowCellValue(FocusedRowHandle, "Conciliado", True)
            gvRegistroArquivoRetorno.UpdateCurrentRow()

            ' Row 0 is updated because only the first returned receivable was loaded.
            gvRegistroCalendarioRecebimento.SetRowCellValue(0, "Compensado", True)
            gvRegistroCalendarioRecebimento.UpdateCurrentRow()
            registroRecebimento.Compensado = True

            ' Records the reconciliation against the remittance, using the file's sequence number
            ' from txtNSA.
            ConfirmarOperacao(registroRecebimento.NumeroDocumentoDebitoAutomatico)

        End If
    End Sub

    Private Sub ConfirmarCancelamento()

        ' A receivable that has already been reconciled cannot be cancelled.
        If gvRegistroArquivoRetorno.FocusedRowHandle >= 0 AndAlso registroRecebimento.Compensado Then
            MessageBox.Show(Me, "Registro já compensado!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If gvRegistroArquivoRetorno.FocusedRowHandle >= 0 And gvRegistroCalendarioRecebimento.RowCount > 0 Then

            If MessageBox.Show(Me, "Confirmar Cancelamento?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return
            End If
            ' The receivable is deleted first, then its remittance entry is flagged as cancelled;
            ' both run without a result check.
            CancelarRecebimento(registroRecebimento.NumeroDocumentoDebitoAutomatico)
            AtualizarControleRemessaDebitoAutomatico(registroRecebimento.NumeroDocumentoDebitoAutomatico)
            Dim FocusedRowHandle As Integer = gvRegistroArquivoRetorno.FocusedRowHandle
            gvRegistroArquivoRetorno.SetRowCellValue(FocusedRowHandle, "Conciliado", True)
            gvRegistroArquivoRetorno.UpdateCurrentRow()

            ' Removes the deleted receivable from the display so the grid matches the database.
            gvRegistroCalendarioRecebimento.DeleteRow(0)
            gvRegistroCalendarioRecebimento.RefreshData()

            ConfirmarOperacao(registroRecebimento.NumeroDocumentoDebitoAutomatico)

        End If
    End Sub

    Private Sub ValidarOperacaoConfirmada()


        Dim sql As String = ""
        Dim datatable As New DataTable

        ' Runs one query per file record, keyed by the digits of UsoDaEmpresa.
        For i As Integer = 0 To gvRegistroArquivoRetorno.RowCount - 1
            sql = String.Format(
                "SELECT [Compensado] FROM [Recebimentos] WHERE [NumeroDocumentoDebitoAutomatico] = {0}",
                rgx.Replace(CStr(gvRegistroArquivoRetorno.GetRowCellValue(i, "UsoDaEmpresa")), ""))

            datatable = ComCLS.GetDataTable(Configuracoes.Config.ConexaoDados, sql, True)
            If datatable.Rows.Count > 0 Then
                ' The row takes the receivable's Compensado value, so a receivable that has not
                ' been reconciled leaves the row unreconciled.
                gvRegistroArquivoRetorno.SetRowCellValue(i, "Conciliado", datatable.Rows(0)("Compensado"))
            ElseIf datatable.Rows.Count = 0 And gvRegistroArquivoRetorno.GetRowCellValue(i, "CodigoRetorno") = "99" Then
                gvRegistroArquivoRetorno.SetRowCellValue(i, "Conciliado", True)
            End If
        Next

        ' Moving focus to the first row is followed, in btnArquivo_Click, by explicit calls that
        ' load row 0, so the load happens even if no focus event is raised.
        gvRegistroArquivoRetorno.FocusedRowHandle = 0
    End Sub

    Private Sub ConfirmarOperacao(ByVal numeroDocumento As Integer)
        ' Both the debit and the cancellation paths end here, stamping the remittance as
        ' reconciled with the return file's sequence number and the current time.
        Dim sql As String = String.Format("UPDATE [ControleRemessaDebitoAutomatico] SET [Conciliado] = 1, [NumeroSequencialArquivoRetorno] = {0}, [DataConciliacao] = {1} WHERE [NumeroDocumento] = {2}",
                                          FuncoesDados.C_numCampo(Me.txtNSA.Text, False), FuncoesDados.C_dateCampo(CStr(DateTime.Now)), numeroDocumento)
        DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sql, Configuracoes.Config.TemWEB, True, False)

    End Sub

    Private Sub CancelarRecebimento(ByVal numeroDocumento As Integer)
        ' Removes every receivable row tied to this automatic-debit document.
        Dim sql As String = String.Format("DELETE [Recebimentos] WHERE [NumeroDocumentoDebitoAutomatico] = {0}", numeroDocumento)
        DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sql, Configuracoes.Config.TemWEB, True, False)
    End Sub

    Private Sub AtualizarControleRemessaDebitoAutomatico(ByVal numeroDocumento As Integer)
        ' Marks the remittance as cancelled; ConfirmarOperacao later marks it as reconciled too.
        Dim sql As String = String.Format("UPDATE [ControleRemessaDebitoAutomatico] SET [Cancelamento] = 1 WHERE [NumeroDocumento] = {0}", numeroDocumento)
        DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sql, Configuracoes.Config.TemWEB, True, False)
    End Sub
#End Region 'Fim Métodos

#Region "Rodapé"
    Private Sub btnMenuConfirmar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfirmar.ItemClick
        ' The return code of the focused record selects the action. Codes other than "00" and "99"
        ' do nothing.
        Dim codigoRetorno As String = CType(gvRegistroArquivoRetorno.GetRowCellValue(gvRegistroArquivoRetorno.FocusedRowHandle, "CodigoRetorno"), String)

        Select Case codigoRetorno
            Case "00"
                ConfirmarDebito()
            Case "99"
                ConfirmarCancelamento()
        End Select


    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub
#End Region

#Region "ListView"
    Private Sub btnArquivo_Click(sender As System.Object, e As System.EventArgs) Handles btnArquivo.Click

        Dim PathArquivo As String = ""
        Dim Leitor As New TalraRel.DebitoAutomatico.Classes.LeitorDeArquivo

        Dim abrArquivo As New OpenFileDialog

        abrArquivo.DefaultExt = ".rem"
        abrArquivo.Filter = "Arquivo REM|*.rem"
        abrArquivo.InitialDirectory = "C:\Ms\Misterchefnet\Retaguarda\RetornoBanco"
        abrArquivo.Multiselect = False
        abrArquivo.Title = "Escolha o local do arquivo para importar o retorno dos débitos automáticos liquidados"
        abrArquivo.CheckFileExists = True
        If abrArquivo.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            PathArquivo = abrArquivo.FileName
        End If

        ' If the dialog is cancelled, the path box is cleared and nothing is loaded.
        Me.txtArquivoRetorno.Text = PathArquivo

        If PathArquivo <> "" Then

            ' The header record (RegistroA) fills the file's sequence number and bank fields, and
            ' the detail records (RegistrosF) become the grid's rows.
            Leitor.LerArquivo(PathArquivo)
            Me.txtNSA.Text = Leitor.RegistroA.NumeroSequencialArquivo
            Me.txtCodigoBanco.Text = Leitor.RegistroA.CodigoBanco
            Me.txtBanco.Text = Leitor.RegistroA.NomeBanco.Trim
            gridRegistroArquivoRetorno.DataSource = Leitor.RegistrosF

            ' Validation comes before the row-0 lookup, so the Conciliado flags are already
            ' current when the first receivable is shown.
            ValidarOperacaoConfirmada()
            GetInformacoesDocumento()
            SelecionarRegistroRecebimento(NumeroDocumento)
        End If

    End Sub

    Private Sub gvRegistroArquivoRetorno_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvRegistroArquivoRetorno.FocusedRowChanged
        'ocorre quando muda a linha do GridControl

        If gvRegistroArquivoRetorno.FocusedRowHandle >= 0 Then

            ' Same two-step load as after reading the file: find the document number, then query
            ' its receivable.
            GetInformacoesDocumento()

            SelecionarRegistroRecebimento(NumeroDocumento)

        End If
    End Sub

#End Region

    Private Sub FRM_Compensa_Debito_Automatico_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Sizes the columns to their content when the form opens.
        gvRegistroArquivoRetorno.BestFitColumns()
    End Sub
End Class
