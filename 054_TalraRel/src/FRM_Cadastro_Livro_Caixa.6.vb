' Backs the search, navigation and per-field keyboard handling of the cash book entry form, and
' prints its grid. Navigation keys and grid clicks read the "Controle" cell of a row and pass it
' to SelecionaRegistro. Each of these paths is blocked while VariavelGravacao is True, so moving
' around cannot change the loaded record during recording. The form-level fields Row,
' CodigoLojaSelecionada, LimpaPlano2 and AberturaTela carry state between handlers. Most handlers
' send exception messages to ClasseFuncoesGerais.MontaMsgErro and then MontaInsertErro; the others
' swallow exceptions silently.
Imports ClassesDraveDex

Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Listagens "

    '********************************************************************
    '*** SUB - Para Trocar o Critério de Pesquisa
    '********************************************************************
    Private Sub CriterioBuscaTroca()

        ' The first Select sets the formatting and maximum length of txtBuscaRapida for the chosen
        ' index. The second Select then decides whether the text box or the two date fields are
        ' shown, so formatting is settled before the field is cleared and focused.
        Try
            'em primeiro depois componente
            Select Case cBoxPesquisa.SelectedIndex

                Case 0 ' --Cod. Interno---------------
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
                    txtBuscaRapida.MaxLength = 8
                ' Indices 1 and 2 leave txtBuscaRapida untouched here, because the second Select
                ' hides it and shows the date fields instead.
                Case 1 ' --Período------------------
                Case 2 ' --Próximo   *------------
                Case 3, 4
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 8
                ' Indices 5, 6 and 7 all take free text of up to 50 characters.
                Case 5
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                Case 6
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                Case 7
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                ' Any other index, including -1 when nothing is selected, falls back to the code
                ' format used by index 0.
                Case Else  ' --Período---------------
                    txtDataBusca2.Visible = False
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
                    txtBuscaRapida.MaxLength = 8
            End Select

            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 3, 4, 5, 6, 7  'Inserido mais uma opção depois de Próximo em Cadastro de Produto... 21/09/2017
                    txtBuscaRapida.BringToFront()
                    txtBuscaRapida.Visible = True
                    txtDataBusca1.Visible = False
                    txtDataBusca2.Visible = False
                    LimpaeFoco(txtBuscaRapida, True)

                ' Both period-style criteria hide the quick text box and show the date pair, with
                ' focus on the first date.
                Case 1, 2  ' --Período-----------------
                    txtBuscaRapida.SendToBack()
                    txtBuscaRapida.Visible = False
                    txtDataBusca1.Visible = True
                    txtDataBusca2.Visible = True
                    txtDataBusca1.Focus()
                Case Else
                    txtBuscaRapida.BringToFront()
                    txtBuscaRapida.Visible = True
                    txtDataBusca1.Visible = False
                    txtDataBusca2.Visible = False
                    LimpaeFoco(txtBuscaRapida, True)

            End Select

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub
#End Region

#Region " Teclas "

    ''' <summary>
    ''' Reads the "Controle" cell of the row below the first selected row and loads it through
    ''' SelecionaRegistro. Focus moves only after the load, so the grid highlight follows the
    ''' record. With 5 rows and row 4 selected, 4 + 1 = 5 equals RowCount, so nothing happens.
    ''' </summary>
    Private Sub ProximoRegistro()
        Dim Codigo As String

        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            Codigo = GridView2.GetRowCellDisplayText(CType(Row + 1, Integer), "Controle")
            ' An empty Controle text stops the move, and grid focus stays where it was.
            If Codigo = "" Then Exit Sub
            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = CType(Row + 1, Integer) 'Alterado para funcionar com a migração para a Devexpress... 30/01/2015

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    '*************************************************************
    '*** SUB - Para ir para o Registro Anterior
    '*************************************************************
    Private Sub AnteriorRegistro()
        ' Mirrors ProximoRegistro in the other direction. It stops on the first row, where row - 1
        ' would be -1.
        Dim Codigo As String

        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            Codigo = GridView2.GetRowCellDisplayText(CType(Row - 1, Integer), "Controle")
            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = CType(Row - 1, Integer) 'Alterado para funcionar com a migração para a Devexpress... 30/01/2015

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region " Ações do Grid "

    '*********************************************************************
    '*** SUB - Quando Clicar no Grid Selecionar Linha ******************** 
    '************************************************************************
    Private Sub SelecionaLinhaGrid()
        ' Uses the focused row handle instead of the selected rows. A negative handle, such as
        ' when no row is focused, ends the sub without loading anything.
        Dim Codigo As String

        Try
            Row = GridView2.FocusedRowHandle   'Alterado para funcionar com a migração para a Devexpress... 30/01/2015
            If Row < 0 Then Exit Sub
            Codigo = GridView2.GetRowCellDisplayText(Row, "Controle")
            SelecionaRegistro(Codigo, False)

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    '*************************************************************************
    '*** SUB - Evento quando clicar no Gread
    '*************************************************************************
    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Click
        Try
            ' While VariavelGravacao is True, clicks do not change the loaded record. Any
            ' exception here is discarded without a message.
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            End If

        Catch ex As Exception

        End Try

    End Sub

    '*************************************************************************
    '*** SUB - Evento quando clicar no Gread
    '*************************************************************************
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If VariavelGravacao = False Then

                ' With TemWEB set, only Enter loads the row. Otherwise the arrow and page keys
                ' also reload the row, since KeyUp fires after the grid has moved its focus to the
                ' new row.
                If Configuracoes.Config.TemWEB = True Then

                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        ' After Enter the caret goes to txtDataEmissao so editing starts on the
                        ' loaded record.
                        txtDataEmissao.Focus()
                    End If

                Else

                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        txtDataEmissao.Focus()
                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then  'Inserido teclas de naviação na Tabela Grade... 15/03/2017
                        SelecionaLinhaGrid()
                        e.Handled = False
                    End If

                End If
            End If

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region " Procédimentos "

    ''' <summary>
    ''' PageDown (Keys.Next) and PageUp (Keys.Prior) step through the grid records, and Escape
    ''' closes the form, but only while VariavelGravacao is False.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If VariavelGravacao = False Then

                If e.KeyCode = Keys.Next Then
                    ProximoRegistro()
                    ' Exit Sub keeps a paging key from also reaching the Escape check below.
                    e.Handled = False : Exit Sub
                ElseIf e.KeyCode = Keys.Prior Then
                    AnteriorRegistro()
                    e.Handled = False : Exit Sub
                End If

            End If

            If e.KeyCode = Keys.Escape And (VariavelGravacao = False) Then
                FechaTela()
                e.Handled = False
            End If

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub
#End Region

#Region "Funçoes de Valor padrão"
    Private Sub txtValorOriginal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValorOriginal.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EnterValorPadrao()
                e.Handled = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies a value into txtValorOriginal from txtEntrada if CDblMister gives more than zero for
    ''' it, otherwise from txtSaida. With entrada 100 and saida 50, entrada wins. When both are zero
    ''' or below, the field is left as it is.
    ''' </summary>
    Private Sub EnterValorPadrao()

        Try

            If CDblMister(txtEntrada.Text) > 0 Then
                PreencheComValorPadrao(txtValorOriginal, txtEntrada.Text)
            ElseIf CDblMister(txtSaida.Text) > 0 Then
                PreencheComValorPadrao(txtValorOriginal, txtSaida.Text)
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "Historico aberto"
    Private Sub txtHistorico1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHistorico1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EnterHistorico1()
                e.Handled = False
            End If
        Catch
        End Try
    End Sub
    Private Sub EnterHistorico1()

        Try

            ' Enter on an empty first history line shows a warning and keeps focus there; a filled
            ' line needs nothing more here.
            If txtHistorico1.Text = "" Then
                MontaMsgBox("O Histórico 1 é obrigatório!", 2, Configuracoes.Config.paf_nome)
                txtHistorico1.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "Plano de Contas"
    Private Sub txtPlanoContas1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas1.KeyDown
        Try

            ' Enter on an empty first chart-of-accounts field opens the item chooser for
            ' "PlanoContas1". Then PlanoUmEdita receives both chart fields.
            If e.KeyCode = Keys.Enter And txtPlanoContas1.Text = "" Then

                TelaEscolheItem("PlanoContas1", txtPlanoContas1, "", True, "", "")
                PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)
                e.Handled = False

            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace clears the whole field, not one character. Setting Text also fires
                ' txtPlanoContas1_TextChanged, which clears txtPlanoContas2 while LimpaPlano2 is
                ' True.
                txtPlanoContas1.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub txtPlanoContas2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas2.KeyDown
        Try

            ' Enter on an empty field and F2 both call PlanoContasSelect. Its result only decides
            ' the early exit, since both paths end by setting e.Handled to False.
            If e.KeyCode = Keys.Enter And txtPlanoContas2.Text = "" Then

                If Not PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                If Not PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
                txtPlanoContas2.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "Fornecedor_Cliente"
    Private Sub txtFornecedor_Credor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor_Credor.KeyDown
        Try

            ' F2 opens the creditor chooser. Then each chart field that still equals Nullo is
            ' filled from ComCLS.Retorno6 and Retorno7, and fields the user already filled stay as
            ' they are.
            If e.KeyCode = Keys.F2 Then

                TelaEscolheItem("Credor", txtFornecedor_Credor, "", True, "", "")
                If txtPlanoContas1.Text = Nullo Then txtPlanoContas1.Text = ComCLS.Retorno6
                ' Field 1 is set before field 2 on purpose. Its TextChanged handler may reset
                ' field 2 to Nullo, which this check then sees, so Retorno7 is written afterwards
                ' and not wiped.
                If txtPlanoContas2.Text = Nullo Then txtPlanoContas2.Text = ComCLS.Retorno7
                e.Handled = False
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Refuses while a recording is open, opens the financial accounts registration screen, then
    ''' reloads the form through PageLoad(True, False). Any refusal, failed reload or exception
    ''' leaves the default Boolean, False.
    ''' </summary>
    Private Function CadastroNovaConta() As Boolean


        Try

            If VerificaDigitacao() = False Then Return False

            TelaCadastroContasFinanceiras(False, Configuracoes.Config.TemWEB) 'Alterado para utilizar o Novo Cadastro... 05/04/2017

            If Not PageLoad(True, False) Then Return False

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Datas"
    Private Sub txtDataLancamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataLancamento.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EnterDataLcto()
                e.Handled = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Checks the typed date against the selected account and store through
    ''' ComCLS.LivroCaixaDataMaxima. If the check fails, the field is reset to ComCLS.VarDataMaxima,
    ''' focus returns to it and the function returns False.
    ''' </summary>
    Private Function EnterDataLcto() As Boolean

        Dim RetornoDataMaior As Boolean

        Try

            RetornoDataMaior = ComCLS.LivroCaixaDataMaxima(txtDataLancamento.Text, cbNomeConta.SelectedValue, CodigoLojaSelecionada, "")

            If RetornoDataMaior = False Then
                ' Converting through ToShortDateString and back drops the time of day, so the
                ' field holds midnight of the returned day.
                txtDataLancamento.DateTime = CDate(CDate(ComCLS.VarDataMaxima).ToShortDateString)
                LimpaeFoco(txtDataLancamento, False)
                Exit Function
            End If

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Despesa"
    Private Sub chkTransferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkTransferencia.KeyDown

        Try
            ' Enter on the transfer checkbox calls BotaoInserir while recording and
            ' BtGravaRegistro(False) otherwise.
            If e.KeyCode = Keys.Return Then

                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BtGravaRegistro(False)
                End If

                e.Handled = False

            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' A checked transfer is rejected when txtEntrada holds a positive value, so transfers pass
    ''' only with no entry amount.
    ''' </summary>
    Private Function EnterchkTransferencia() As Boolean
        Try
            If chkTransferencia.Checked = True Then
                If CDblMister(txtEntrada.Text) > 0 Then
                    MontaMsgBox("Transferencia só é valida para valores de saida !", 2, Configuracoes.Config.paf_nome)
                    chkTransferencia.Focus()
                    Exit Function
                End If
            End If
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region
#Region "Verifica Digitação"
    ''' <summary>
    ''' Returns False, after a warning, while VariavelGravacao is True. An exception also yields
    ''' False, since the empty Catch leaves the default value.
    ''' </summary>
    Private Function VerificaDigitacao() As Boolean
        Try
            If VariavelGravacao = True Then
                MontaMsgBox("Encerre ou conclua a gravação primeiro!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Return True

        Catch
        End Try
    End Function
#End Region
#Region " Stores "
    'Esta Function tem finalidade para Verificar o se temos algua loja na combo(Ou Selecionada) 
    Public Function VerificaLojaSelecionada(ByVal Obj As ComboBox) As Boolean
        Try

            ' Tries to select the stored store code. If the combo has items but none matches,
            ' SelectedValue stays Nothing, so the first item is chosen and its value is written
            ' back to CodigoLojaSelecionada. An empty combo changes nothing and still returns
            ' True.
            Obj.SelectedValue = CodigoLojaSelecionada
            If Obj.Items.Count > 0 And Obj.SelectedValue Is Nothing Then
                Obj.SelectedIndex = 0

                CodigoLojaSelecionada = Obj.SelectedValue

            End If

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub cbLoja_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLoja.SelectionChangeCommitted
        Try
            ' A store change reloads with PageLoad(True, False); an account change below uses
            ' PageLoad(False, True).
            If PageLoad(True, False) = False Then Exit Sub


        Catch
        End Try
    End Sub
    Private Sub cbNomeConta_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNomeConta.SelectionChangeCommitted
        Try
            If PageLoad(False, True) = False Then Exit Sub
            ' Agency and account details load only after a successful reload.
            CarregaAgenciaConta()

        Catch
        End Try
    End Sub
#End Region
    Private Function ImprimeGrade(ByVal Impresso As Boolean, ByVal Titulo As String) As Boolean
        Try

            ' An empty grid gets a message and returns False before anything is built.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem informações!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            ' The history column is shown only for printing. The Finally block hides it again and
            ' restores the cursor, even when printing fails.
            ColunaHistorico.Visible = True
            GridControl2.DataSource = GridControl1.DataSource

            link1.Component = GridControl1

            ' TituloRelatorio and Figura are set before CreateDocument, because the header handler
            ' attached below runs while the document is being built.
            TituloRelatorio = Titulo

            AddHandler link1.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim pfa1 As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] is replaced by the page number and [Pages #] by the total number of pages.
            pfa1.Content.Add("Página [Page #] of [Pages #]")
            pfa1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' The header part is Nothing, so only the page-number footer is added here; the header
            ' comes from the CreateInnerPageHeaderArea handler.
            Dim pfh1 As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfa1)

            Figura = CType(PictureBox1.Image, Bitmap)
            link1.PageHeaderFooter = (pfh1)

            ' Margins use the printing system's default unit, hundredths of an inch. The top
            ' margin of 110 leaves room for the header area.
            link1.Margins.Bottom = 70
            link1.Margins.Top = 110
            link1.Margins.Left = 10
            link1.Margins.Right = 10

            link1.Landscape = True
            link1.PrintingSystem.ShowMarginsWarning = False

            link1.CreateDocument()

            ' When Impresso is True with no ImpressoraEscolhida, a preview is shown; with a
            ' printer chosen, the print dialog opens; when Impresso is False, a preview is always
            ' shown.
            If Impresso = True Then
                If ImpressoraEscolhida = "" Then
                    link1.ShowPreviewDialog()
                Else
                    link1.PrintDlg()
                End If

            Else
                link1.ShowPreviewDialog()
            End If
            ' Both the printing system and the link are disposed once the dialog closes.
            link1.PrintingSystem.Dispose()
            link1.Dispose()

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ColunaHistorico.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function
    Private Sub FRM_Cadastro_Livro_Caixa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try


            ' AberturaTela limits the focus move to the first paint. Every branch focuses
            ' txtBuscaRapida.
            If AberturaTela = True Then
                If Configuracoes.Config.TemWEB = True Then
                    txtBuscaRapida.Focus()
                Else

                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtBuscaRapida.Focus()
                    End If

                End If

            End If


            ' Clearing the flag stops later repaints from pulling focus back to the search box.
            AberturaTela = False

        Catch
        End Try
    End Sub
    '****************************************************************************
    '*** Imprime Relatório Movimentação Financeira
    '****************************************************************************
    Private Sub RelatorioMovimentacao()

        Try

            ' Opens the financial movement report modally, but only when ChecaDireitoAcesso grants
            ' the right. Otherwise "Acesso negado" is shown with type 3.
            If ComCLS.ChecaDireitoAcesso("MOVIMENTAÇÃO FINANCEIRA", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado !", 3, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            Dim Obj As New FRM_Relatorio_Movimentacao_Financeira
            Obj.ShowDialog()

        Catch

        End Try

    End Sub
    Private Sub PbMenuRelatorios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#Region "Valor"
    Private Sub txtSaida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSaida.KeyPress
        Try

        Catch

        End Try
    End Sub
    Private Sub txtSaida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSaida.KeyDown
        Try
            ' Enter in the exit amount jumps straight to the second chart-of-accounts field.
            If e.KeyCode = Keys.Enter Then
                txtPlanoContas2.Focus()
            End If
        Catch
        End Try
    End Sub
#End Region
#Region "Plano Conta 1"
    Private Sub txtPlanoContas1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlanoContas1.TextChanged
        Try
            ' LimpaPlano2 makes the clearing of field 2 skippable once. While it is False, a
            ' change to field 1 keeps field 2, and the flag is then set back to True so the next
            ' change clears again.
            If LimpaPlano2 = True Then txtPlanoContas2.Text = Nullo

            LimpaPlano2 = True
        Catch
        End Try
    End Sub
#End Region


#Region "CARREGA E FECHA TELA"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' The close button shares FechaTela with the Escape key. Unlike Escape, it does not
            ' check VariavelGravacao here.
            FechaTela()
        Catch

        End Try
    End Sub
#End Region


End Class
