' Lets the user pick stores and a period, then generate royalty invoices (franchise rate,
' advertising rate or both) through database stored procedures and show the result in gridFaturas.
' Choosing stores fills gridLojas and the comma-separated LojaSelecionada, which every later query
' reuses together with the date editors and the two rate checkboxes. Generating runs Validacoes,
' then VerificaFaturaExistente, then GeraCalculoRoyalty, in that order. VerificaFaturaExistente
' may delete invoices already in the period so they can be rebuilt. Deleting grid rows goes
' through the same per-ID delete procedure.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports System.Text
Imports ClassesDraveDex.BancoDados.Util
Imports DevExpress.Utils
Imports System
Imports System.Drawing

Public Class FRM_Gera_Fatura_Royalty

    ''' <summary>
    ''' Comma-separated store codes taken from the first column of the store query, e.g. "3, 7". It
    ''' is empty until a non-blank selection is loaded, and LimparTudo does not clear it.
    ''' </summary>
    Public Property LojaSelecionada() As String

    Public Sub New()
        InitializeComponent()
        LimparTudo()
        SugereDataVencimento()
    End Sub

    Private Sub AbrirSeletorLojas()
        ' The configured current store is filtered out of the chooser. The click handler then
        ' reads FuncoesDados.TextoSelecaoLojas.
        FuncoesDados.TelaEscolheLoja("WHERE [Código Loja] <> " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), False, False)
    End Sub

    Private Sub PreencheLojaSelecionada()
        ' A blank selection text leaves the previous grid and LojaSelecionada untouched.
        If Not String.IsNullOrWhiteSpace(FuncoesDados.TextoSelecaoLojas) Then
            ' gvLojas_RowCellStyle shows this label again if a newly loaded store has a zero rate.
            lblMsgRegistrosNaoGerados.Visible = False
            LojaSelecionada = String.Empty
            ' The LEFT JOIN keeps stores that never closed the till, with a null Fechamento, and
            ' MAX keeps one row per store. The selection filter refers to [Loja], so each
            ' occurrence is rewritten to L.[Código Loja] to match this query's alias.
            Dim qrySel As String = String.Format("SELECT L.[Código Loja] CodigoLoja, L.[Nome Loja] NomeLoja, MAX(F.[Data/Hora Fechamento]) Fechamento, L.[Taxa Franquia] TaxaFranquia, L.[Taxa Propaganda] TaxaPropaganda " & _
                                                 "FROM [Lojas] L" & _
                                                 " LEFT JOIN [Fechamento de Caixa] F ON L.[Código Loja] = F.[Loja]" & _
                                                 " WHERE {0} GROUP BY L.[Código Loja], L.[Nome Loja], L.[Taxa Franquia], L.[Taxa Propaganda]", FuncoesDados.TextoSelecaoLojas.Replace("[Loja]", "L.[Código Loja]"))
            Dim Dtst As DataSet = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, qrySel, Configuracoes.Config.TemWEB, True)
            If Not IsNothing(Dtst) Then
                For Each row As DataRow In Dtst.Tables.Item(0).Rows
                    ' Builds ", 3, 7". Remove(0, 1) then drops the leading comma and Trim the
                    ' space, giving "3, 7".
                    LojaSelecionada += ", " & row.Item(0)
                Next
                If Not String.IsNullOrWhiteSpace(LojaSelecionada) Then
                    LojaSelecionada = LojaSelecionada.Remove(0, 1).Trim
                End If
                gridLojas.DataSource = Dtst.Tables.Item(0)
            End If
        End If
    End Sub

    Private Sub LimparTudo()
        gridLojas.DataSource = Nothing
        gridFaturas.DataSource = Nothing
        chkTaxaFranquia.Checked = False
        chkTaxaPropaganda.Checked = False
        ' Both dates reset to today; the end date is then rejected by Validacoes until it is moved
        ' before today.
        dteDataInicio.EditValue = Date.Now
        dteDataFim.EditValue = Date.Now
        SugereDataVencimento()
    End Sub

    Private Sub GeraCalculoRoyalty()
        Dim msgNenhumRegistro As Boolean = False
        Dim gerenciadorAsync As New Util.AsyncManager
        ' msgNenhumRegistro is set inside this lambda and read after InvokeAsync returns.
        gerenciadorAsync.InvokeAsync(Sub()
                          ' A Saturday due date moves to Monday (+2) and a Sunday one to Monday
                          ' (+1). The Saturday case already lands on Monday, so the Sunday check
                          ' does not fire twice. The editor itself is updated, so the user sees
                          ' the shifted date.
                          If dteDataVencimento.DateTime.DayOfWeek = DayOfWeek.Saturday Then
                              dteDataVencimento.DateTime = dteDataVencimento.DateTime.AddDays(2)
                          End If

                          If dteDataVencimento.DateTime.DayOfWeek = DayOfWeek.Sunday Then
                              dteDataVencimento.DateTime = dteDataVencimento.DateTime.AddDays(1)
                          End If
                          If Not String.IsNullOrWhiteSpace(LojaSelecionada) Then
                              ' Arguments in order: franchise flag, advertising flag, start, end,
                              ' due date, store list as text, user name. The Formata_ helpers
                              ' render each value for the SQL text.
                              Dim QrySel As String = String.Format("GeraCalculoRoyalty {0}, {1}, {2}, {3}, {4}, {5}, {6} ", _
                                                           Formata_Booelano_Dados(chkTaxaFranquia.Checked),
                                                           Formata_Booelano_Dados(chkTaxaPropaganda.Checked),
                                                           Formata_Data_Dados_ST(dteDataInicio.DateTime, "-", False),
                                                           Formata_Data_Dados_ST(dteDataFim.DateTime, "-", False),
                                                           Formata_Data_Dados_ST(dteDataVencimento.DateTime, "-", False),
                                                           Formata_Texto_Dados(LojaSelecionada),
                                                           Formata_Texto_Dados(Config.ConfigUsuarioNome))
                              ' On load failure, Exit Sub leaves only the lambda, so
                              ' msgNenhumRegistro stays False and no second message appears.
                              If Not CarregaGridTotalLocal(ClassesDraveDex.Configuracoes.Config.ConexaoDados, gridFaturas, QrySel, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                                  MessageBox.Show(Me, "Erro ao carregar a Grade!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                  Exit Sub
                              End If
                          End If
                          ' gridFaturas now holds the procedure's result; zero rows means nothing
                          ' was generated for the period.
                          Dim dtVerificaSeJaExisteFatura As DataTable = gridFaturas.DataSource
                          If dtVerificaSeJaExisteFatura.Rows.Count <= 0 Then
                              msgNenhumRegistro = True
                          End If
                      End Sub, True)
        If msgNenhumRegistro Then
            MessageBox.Show(Me, "Não existe movimento para o período informado! ", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Counts weekdays from dtInicio (included) up to dtFinal (excluded). DateValue on the string
    ''' form drops the time. Whole 7-day spans ("w") count 5 each, and only the leftover days are
    ''' walked one by one. Example: a Monday start with an end ten days later gives 1 span = 5, plus
    ''' Mon–Wed = 3, so 8. A dtFinal before dtInicio gives zero or less.
    ''' </summary>
    Public Function ValidarDiasUteisVencimento(dtInicio, dtFinal) As Integer
        dtInicio = DateValue(CType(dtInicio, String))
        dtFinal = DateValue(CType(dtFinal, String))
        Dim dtInicio2
        Dim vPeriodoWeek As Integer = DateDiff("w", dtInicio, dtFinal, FirstDayOfWeek.Sunday)
        dtInicio2 = DateAdd("ww", vPeriodoWeek, dtInicio)
        Dim vDiasUteis As Integer = 0

        Do While dtInicio2 < dtFinal
            Dim data As DateTime = Convert.ToDateTime(dtInicio2)
            If data.DayOfWeek <> DayOfWeek.Saturday And Convert.ToDateTime(dtInicio2).DayOfWeek <> DayOfWeek.Sunday Then
                vDiasUteis += 1
            End If
            dtInicio2 = DateAdd("d", 1, dtInicio2)
        Loop

        Return ((vPeriodoWeek * 5) + vDiasUteis)
    End Function

    Public Function Validacoes() As Boolean
        If String.IsNullOrWhiteSpace(LojaSelecionada) Then
            MsgBox("Selecione ao menos uma loja para geração de fatura !", vbExclamation + vbOKOnly, Config.paf_nome)
            Return False
        End If

        If dteDataInicio.DateTime.Date > dteDataFim.DateTime.Date Then
            MsgBox("Data inicial não pode ser superior a data final de geração !", vbExclamation + vbOKOnly, Config.paf_nome)
            Return False
        End If

        If dteDataFim.DateTime.Date >= Date.Now.Date Then
            MsgBox("A data de geração deve ser menor que a data de hoje !", vbExclamation + vbOKOnly, Config.paf_nome)
            Return False
        End If

        ' Date.Now loses its time part inside ValidarDiasUteisVencimento, so the count starts from
        ' today.
        If ValidarDiasUteisVencimento(Date.Now, dteDataVencimento.DateTime.Date) < 5 Then
            MsgBox("Data de Vencimento deve conter ao menos 5 dias utéis da data de geração !", vbExclamation + vbOKOnly, Config.paf_nome)
            Return False
        End If

        ' Guarantees VerificaFaturaExistente below always builds a non-empty TipoFatura.
        If Not chkTaxaFranquia.Checked And Not chkTaxaPropaganda.Checked Then
            MsgBox("Informe ao menos uma taxa para geração de fatura !", vbExclamation + vbOKOnly, Config.paf_nome)
            Return False
        End If

        Return True
    End Function

    Public Function VerificaFaturaExistente() As Boolean
        Dim MsgFatura As New StringBuilder
        Dim TipoFatura As String = ""

        ' Type 1 is the franchise rate and 2 the advertising rate, matching the labels used in the
        ' loop below.
        If chkTaxaFranquia.Checked And chkTaxaPropaganda.Checked Then
            TipoFatura = "1,2"
        End If

        If chkTaxaFranquia.Checked And Not chkTaxaPropaganda.Checked Then
            TipoFatura = "1"
        End If

        If Not chkTaxaFranquia.Checked And chkTaxaPropaganda.Checked Then
            TipoFatura = "2"
        End If

        Dim QrySel As String = String.Format("RetornaFaturaRoyalty {0}, {1}, {2}, {3} ",
                                              Formata_Data_Dados_ST(dteDataInicio.DateTime, "-", False),
                                              Formata_Data_Dados_ST(dteDataFim.DateTime, "-", False),
                                              Formata_Texto_Dados(LojaSelecionada),
                                              Formata_Texto_Dados(TipoFatura))
        Dim Dtst As DataSet = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, QrySel, Configuracoes.Config.TemWEB, True)

        ' Any returned row leads to the question. The header lines make MsgFatura non-empty, so
        ' the check below always passes here.
        If Dtst.Tables(0).Rows.Count > 0 Then
            MsgFatura.AppendLine("Existem lojas com faturas geradas para esse período. Deseja gerar esse período novamente? ").AppendLine()
            MsgFatura.AppendLine("Lojas: ")
            For Each row As DataRow In Dtst.Tables(0).Rows
                If Not IsDBNull(row("CodigoLoja")) And row("TipoTaxa") = 1 And chkTaxaFranquia.Checked Then
                    MsgFatura.AppendLine("Loja - " & row("CodigoLoja") & " " & "Taxa Franquia: " & FuncoesDados.C_moneyCampo(row("ValorTaxa")))
                End If

                If Not IsDBNull(row("CodigoLoja")) And row("TipoTaxa") = 2 And chkTaxaPropaganda.Checked Then
                    MsgFatura.AppendLine("Loja - " & row("CodigoLoja") & " " & "Taxa Propaganda: " & FuncoesDados.C_moneyCampo(row("ValorTaxa")))
                End If

                ' One row with a remittance already generated aborts the whole regeneration at
                ' once, before the user is asked.
                If Not IsDBNull(row("RemessaGerada")) Then
                    If FuncoesDados.C_boolCampo(row("RemessaGerada")) Then
                        MessageBox.Show("Já existe remessa gerada para faturas dentro desse período. Verifique! ", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If
            Next

            If MsgFatura.Length > 0 Then
                If MessageBox.Show(MsgFatura.ToString(), Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ' Only the invoices listed, of the checked rates, are deleted by their ID, so
                    ' those of an unchecked rate stay as they are.
                    For Each row As DataRow In Dtst.Tables(0).Rows
                        DeletaFaturaParaGerarNovamente(row("ID"))
                    Next
                    Return True
                Else
                    Return False
                End If
            End If
        End If
        ' No existing invoices in the period, so generation may go ahead.
        Return True
    End Function

    Public Sub DeletaFaturaParaGerarNovamente(ByVal ID As Integer)
        ' Besides the ID, the period and store list are sent; any "C." text is removed from the
        ' list first. An ID of zero or less is sent as SQL NULL.
        Dim QrySel As String = String.Format("DeletaFaturaRoyalty {0}, {1}, {2}, {3} ",
                                              Formata_Data_Dados_ST(dteDataInicio.DateTime, "-", False),
                                              Formata_Data_Dados_ST(dteDataFim.DateTime, "-", False),
                                              Formata_Texto_Dados(LojaSelecionada.Replace("C.", "")),
                                              IIf(ID > 0, ID.ToString(), "NULL"))
        DBUtil.QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, QrySel, ClassesDraveDex.Configuracoes.Config.TemWEB, True, False)
    End Sub

    ''' <summary>
    ''' Advances five weekdays from today, skipping weekends before each step and once more at the
    ''' end. Example: a Monday gives the next Monday and a Friday the next Friday. For every start
    ''' day the result passes the five-working-day check in Validacoes.
    ''' </summary>
    Public Sub SugereDataVencimento()
        Dim DiasUteis As Integer = 5
        Dim dtSugerida As DateTime = Date.Now
        For i = 1 To DiasUteis
            If dtSugerida.DayOfWeek = DayOfWeek.Saturday Then
                dtSugerida = dtSugerida.Date.AddDays(2)
            End If

            If dtSugerida.DayOfWeek = DayOfWeek.Sunday Then
                dtSugerida = dtSugerida.Date.AddDays(1)
            End If

            ' .Date drops today's time part, so the editor gets a midnight value.
            dtSugerida = dtSugerida.Date.AddDays(1)
        Next
        If dtSugerida.DayOfWeek = DayOfWeek.Saturday Then
            dtSugerida = dtSugerida.Date.AddDays(2)
        End If

        If dtSugerida.DayOfWeek = DayOfWeek.Sunday Then
            dtSugerida = dtSugerida.Date.AddDays(1)
        End If
        dteDataVencimento.EditValue = dtSugerida
    End Sub

    Public Sub ExcluirFatura()
        Dim intSelectedRows() As Integer = gvFaturas.GetSelectedRows
        Dim intRows As Integer
        Dim intChave As Integer
        Dim excluiuFatura As Boolean = False
        ' Each selected row is deleted in the database first. Grid rows are removed afterwards,
        ' and only if at least one delete was sent.
        For Each intRows In intSelectedRows
            ' Negative handles are not data rows in the DevExpress grid and have no ID.
            If Not (intRows = -1) Then
                intChave = gvFaturas.GetRowCellValue(intRows, "ID")
                DeletaFaturaParaGerarNovamente(intChave)
                excluiuFatura = True
            End If
        Next
        If excluiuFatura Then
            gvFaturas.DeleteSelectedRows()
        End If
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

    Private Sub btnMenuPesquisaLoja_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuPesquisaLoja.ItemClick
        AbrirSeletorLojas()
        PreencheLojaSelecionada()
    End Sub

    Private Sub btnMenuLimparTudo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimparTudo.ItemClick
        LimparTudo()
    End Sub

    Private Sub btnMenuIncluirRegistro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuIncluirRegistro.ItemClick
        ' The order matters: Validacoes guarantees a store list and a rate for
        ' VerificaFaturaExistente, which may delete old invoices before GeraCalculoRoyalty
        ' rebuilds them.
        If Not Validacoes() Then
            Exit Sub
        End If

        If Not VerificaFaturaExistente() Then
            Exit Sub
        End If

        GeraCalculoRoyalty()
    End Sub

    Private Sub btnMenuExcluirRegistro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluirRegistro.ItemClick
        ' A negative focused handle means no data row is focused, so there is nothing to delete.
        If gvFaturas.FocusedRowHandle < 0 Then
            Exit Sub
        End If
        If MessageBox.Show(Me, "Deseja realmente excluir o(s) registro(s) selecionado(s) ?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            ExcluirFatura()
        End If
    End Sub

    Private Sub gridLojas_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gridLojas.DoubleClick
        ' Double-clicking the store grid reopens the chooser and reloads the grid.
        btnMenuPesquisaLoja_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs for every cell. A zero franchise rate paints the cell at visible position 1 red, and a
    ''' zero advertising rate the one at position 2. The label is shown here but only hidden again
    ''' by PreencheLojaSelecionada.
    ''' </summary>
    Private Sub gvLojas_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvLojas.RowCellStyle
        ' Negative handles are special DevExpress rows without store values.
        If e.RowHandle >= 0 Then
            Dim TaxaFranquia As String = gvLojas.GetRowCellValue(e.RowHandle, "TaxaFranquia")
            If (FuncoesDados.C_decCampo(TaxaFranquia) = 0 And e.Column.VisibleIndex = 1) Then
                e.Appearance.ForeColor = Color.Red
                lblMsgRegistrosNaoGerados.Visible = True
            End If

            Dim TaxaPropaganda As String = gvLojas.GetRowCellValue(e.RowHandle, "TaxaPropaganda")
            If (FuncoesDados.C_decCampo(TaxaPropaganda) = 0 And e.Column.VisibleIndex = 2) Then
                e.Appearance.ForeColor = Color.Red
                lblMsgRegistrosNaoGerados.Visible = True
            End If
        End If
    End Sub

End Class
