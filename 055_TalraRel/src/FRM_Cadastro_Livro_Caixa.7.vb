' Runs the search, record navigation and field shortcuts of a data-entry form for ledger entries.
' The entries are filtered by the selected account (cbNomeConta) and ConfigLoja.
' CriterioBuscaTroca sets up and shows the input that matches the criterion picked in
' cBoxPesquisa. FiltraGrade checks that input, builds an Execute call to one of three stored
' procedures and loads the result into GridControl1. Clicks, arrow keys and PageUp/PageDown read
' the "Controle" cell of a GridView2 row and pass it to SelecionaRegistro. The shared flag
' VariavelGravacao blocks navigation, Escape and opening other screens while a record is being
' edited, and the shared Row holds the last grid row used.
#Region "Option's"
Option Strict Off
Option Explicit On
#End Region

#Region "Imports"
Imports FuncoesDados.FuncoesDados
Imports FuncoesDados.UsarCLS
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.ClassesMisterChefNet
Imports CalendarioMisterChefNet.CalendarioMisterChef
Imports CrystalDecisions.CrystalReports.Engine
#End Region

Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis Locais"

#End Region

#Region "Controles"

#End Region

#Region "Rotinas para Selecionar Registros e Popular Abas"

#Region "Filtra Grade"

    ''' <summary>
    ''' The search criteria are checked first, then the SQL is built, so invalid input exits before
    ''' any query runs. Criterion indices match CriterioBuscaTroca: 0, 3 and 4 are numeric, 5 to 7
    ''' are text, 1 is a date-time range and 2 is a date range.
    ''' </summary>
    Private Sub FiltraGrade()

        Dim SQLTexto As String
        Dim VData As String
        Dim VData2 As String

        ' Most routines in this form set RotinaErro on entry, so it holds the name of the routine
        ' entered last.
        RotinaErro = "FiltraGrade1"

        Try

            Select Case cBoxPesquisa.SelectedIndex

                Case 1, 2

                    ' CDate throws on empty or unparsable text, and the Catch below reports it. A
                    ' range from 10/05 to 01/05 is rejected here with the focus put back on the
                    ' start date.
                    If CDate(txtDataBusca1.Text) > CDate(txtDataBusca2.Text) Then

                        MontaMsgBox("Período inválido: data inicial maior que data final!", 2, paf_nome)
                        txtDataBusca1.Focus()
                        Exit Sub

                    End If

                Case Else

                    ' Case Else covers every non-date criterion, including index -1 when nothing
                    ' is chosen, so empty search text is always refused there.
                    If txtBuscaRapida.Text = "" Then

                        MontaMsgBox("Use algum critério!", 2, paf_nome)
                        txtBuscaRapida.Focus()
                        Exit Sub

                    End If

                    ' In web mode search text must have at least 3 characters: "ab" is refused,
                    ' "abc" passes. The rule also applies to numeric criteria, so code 12 is
                    ' refused and 123 passes.
                    If TemWEB Then

                        If txtBuscaRapida.Text.Length < 3 Then

                            MsgBox("Só serão aceitos acima de 2 caracteres!", 48, paf_nome)
                            txtBuscaRapida.Focus()
                            Exit Sub

                        End If

                    End If

            End Select

            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 3, 4

                    ' The visible caption of the chosen criterion is sent as the first argument.
                    ' Renaming combo items therefore changes what the procedure receives.
                    SQLTexto = "Execute Livro_Caixa_Filtra_Grade_Numero " & _
                    Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & _
                    Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & _
                    Formata_Numerico_Dados(ConfigLoja)

                Case 5, 6, 7

                    ' The search text is wrapped in % for a contains match: "ana" becomes "%ana%".
                    SQLTexto = "Execute Livro_Caixa_Filtra_Grade_Texto " & _
                    Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & _
                    Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & _
                    Formata_Numerico_Dados(ConfigLoja)

                Case 1

                    ' Appending the day's first and last second makes both ends inclusive: 01/05
                    ' to 03/05 searches 01/05 00:00:00 through 03/05 23:59:59.
                    VData = txtDataBusca1.Text & " 00:00:00"
                    VData2 = txtDataBusca2.Text & " 23:59:59"

                    SQLTexto = "Execute Livro_Caixa_Filtra_Grade_Data " & _
                    Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_DataHora_Dados_ST(VData) & "," & _
                    Formata_DataHora_Dados_ST(VData2) & "," & _
                    Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & _
                    Formata_Numerico_Dados(ConfigLoja)

                Case 2

                    ' Criterion 2 uses the same procedure but passes plain dates, with no time
                    ' added.
                    SQLTexto = "Execute Livro_Caixa_Filtra_Grade_Data " & _
                    Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_Data_Dados_ST(txtDataBusca1.Text) & "," & _
                    Formata_Data_Dados_ST(txtDataBusca2.Text) & "," & _
                    Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & _
                    Formata_Numerico_Dados(ConfigLoja)

            End Select

            ' A False result means the load failed; otherwise the row count is checked on
            ' GridView2 once the grid is filled.
            If Not CarregaGridTotalLocal(ConexaoDados, GridControl1, SQLTexto, TemWEB) Then

                MontaMsgBox("Erro ao carregar os dados da lista!", 2, paf_nome)

                Exit Sub

            Else

                ' An empty result is shown as information (type 1) rather than an error, and the
                ' focus returns to the search box for another try.
                If GridView2.RowCount = 0 Then

                    MontaMsgBox("Nenhum registro encontrado!", 1, paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub

                End If

            End If

        Catch ex As Exception

            ' Each failure is both shown to the user and logged through MontaInsertErro.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "btFiltrar"

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            ' FiltraGrade reports its own errors, so this handler only forwards the click.
            FiltraGrade()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "CriterioBuscaTroca"

    ''' <summary>
    ''' SelectionChangeCommitted is raised by user choice, not by setting SelectedIndex in code.
    ''' Code that changes the criterion must call CriterioBuscaTroca itself.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted

        Try

            CriterioBuscaTroca()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs in two passes. The first sets the format and length limit of txtBuscaRapida: numeric or
    ''' value up to 8 characters, text up to 50. The second decides whether the search box or the
    ''' two date boxes are visible.
    ''' </summary>
    Private Sub CriterioBuscaTroca()

        RotinaErro = "TrocaCriterioBusca"

        Try

            Select Case cBoxPesquisa.SelectedIndex

                Case 0

                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtBuscaRapida.MaxLength = 8

                ' For date criteria txtBuscaRapida is hidden, so its format is left as it was.
                Case 1, 2

                Case 3, 4

                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
                    txtBuscaRapida.MaxLength = 8

                Case 5, 6, 7

                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50

                ' Any other index, such as -1, falls back to numeric search with the second date
                ' box hidden.
                Case Else

                    txtDataBusca2.Visible = False
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtBuscaRapida.MaxLength = 8

            End Select

            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 3, 4, 5, 6, 7

                    ' Z-order and visibility are set together so the search box is shown in front
                    ' and the date boxes are hidden.
                    txtBuscaRapida.BringToFront()
                    txtBuscaRapida.Visible = True
                    txtDataBusca1.Visible = False
                    txtDataBusca2.Visible = False

                    LimpaeFoco(txtBuscaRapida, True)

                Case 1, 2

                    ' For date ranges the search box is hidden and sent back, and both date boxes
                    ' are shown with the focus on the start date.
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

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "Rotinas para Posicionar nos Registro:"

#Region "ProximoRegistro - Página Down"

    ''' <summary>
    ''' Moves to the next grid row. The record is loaded through SelecionaRegistro first, and only
    ''' then is the grid focus moved.
    ''' </summary>
    Private Sub ProximoRegistro()

        RotinaErro = "ProximoRegistro1"

        Try

            If GridView2.RowCount = 0 Then

                Exit Sub

            End If

            ' Stops on the last row: with 5 rows and row 4 selected, 4 + 1 equals RowCount, so
            ' nothing happens.
            If (GridView2.GetSelectedRows(0) + 1) = GridView2.RowCount Then

                Exit Sub

            End If

            ' Row is shared form state, also written by AnteriorRegistro and SelecionaLinhaGrid.
            Row = GridView2.GetSelectedRows(0)

            Dim VCod As String

            VCod = GridView2.GetRowCellDisplayText(Row + 1, "Controle")

            ' A row with no "Controle" text is not loaded, and the focus stays where it is.
            If VCod = "" Then Exit Sub

            SelecionaRegistro(VCod, False)

            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "AnteriorRegistro - Page UP"

    Private Sub AnteriorRegistro()

        RotinaErro = "AnteriorRegistro1"

        Try

            If GridView2.RowCount = 0 Then

                Exit Sub

            End If

            ' Stops on the first row. Unlike ProximoRegistro, the "Controle" text is passed on
            ' without an empty check.
            If GridView2.GetSelectedRows(0) = 0 Then

                Exit Sub

            End If

            Row = GridView2.GetSelectedRows(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Controle"), False)

            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "SelecionaLinhagrid"

    ''' <summary>
    ''' Uses the focused row, not the selected one. A negative handle, such as the invalid handle
    ''' when no row has focus, loads nothing.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        RotinaErro = "SelecionaLinhaGrid1"

        Try

            Row = GridView2.FocusedRowHandle

            If Row < 0 Then

                Exit Sub

            End If

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Controle"), False)

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "GridControl1_Click"

    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Click

        Try

            ' While VariavelGravacao is set, clicking the grid does not load the clicked row into
            ' the form.
            If VariavelGravacao = True Then     'Se estiver gravar, sai fora

                Exit Sub

            Else

                SelecionaLinhaGrid()

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "GridView2_KeyUp"

    ''' <summary>
    ''' KeyUp comes after the grid has already moved its focus, so SelecionaLinhaGrid reads the row
    ''' the key moved to.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        RotinaErro = "GridView2_KeyUp1"

        Try

            If VariavelGravacao = True Then     'Se estiver gravar, sai fora

                Exit Sub

            End If

            ' In web mode only Enter loads a row. In local mode each arrow or page key also loads
            ' the newly focused row.
            If TemWEB = True Then

                If e.KeyCode = Keys.Enter Then

                    ' Enter loads the row and then moves the focus to txtDataEmissao to start
                    ' editing.
                    SelecionaLinhaGrid()
                    e.Handled = False

                    txtDataEmissao.Focus()

                    Exit Sub

                End If

            Else

                If e.KeyCode = Keys.Enter Then

                    SelecionaLinhaGrid()
                    e.Handled = False

                    txtDataEmissao.Focus()

                    Exit Sub

                End If

                If e.KeyCode = Keys.Down Or _
                e.KeyCode = Keys.PageDown Or _
                e.KeyCode = Keys.Up Or _
                e.KeyCode = Keys.PageUp Then

                    SelecionaLinhaGrid()
                    e.Handled = False

                    Exit Sub


                End If

            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "FRM_Cadastro_Lojas_KeyDown - PageUp/PageDown/Esc"

    ''' <summary>
    ''' Form-level keys. PageDown and PageUp step through the grid and Escape calls FechaTela, each
    ''' only while no record is being edited.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        RotinaErro = "FRM_Cadastro_Lojas_KeyDown"

        Try

            If VariavelGravacao = False Then 'Se não estiver gravar...

                If e.KeyCode = Keys.PageDown Then

                    ProximoRegistro()

                    ' Handled stays False, so the key is not marked as consumed and other handlers
                    ' still receive it.
                    e.Handled = False

                    Exit Sub

                End If

                If e.KeyCode = Keys.PageUp Then

                    AnteriorRegistro()

                    e.Handled = False

                    Exit Sub

                End If

            End If

            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then

                FechaTela()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#End Region

#End Region

#Region "Teclas de Atalho's"

#Region "txtValorOriginal_KeyDown"

    Private Sub txtValorOriginal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValorOriginal.KeyDown

        Try

            ' Enter fills txtValorOriginal from the entry or exit amount through EnterValorPadrao.
            If e.KeyCode = Keys.Enter Then

                EnterValorPadrao()
                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The entry amount takes precedence: with entry 150 and exit 80, the value used is 150. If
    ''' both are zero, or neither converts to a positive number, txtValorOriginal is left as it is.
    ''' </summary>
    Private Sub EnterValorPadrao()

        RotinaErro = "EnterValorPadrao"

        Try

            If CDblMister(txtEntrada.Text) > 0 Then
                PreencheComValorPadrao(txtValorOriginal, txtEntrada.Text)
                Exit Sub
            End If

            If CDblMister(txtSaida.Text) > 0 Then
                PreencheComValorPadrao(txtValorOriginal, txtSaida.Text)
            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "txtHistorico1_KeyDown"

    Private Sub txtHistorico1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHistorico1.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                EnterHistorico1()
                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub EnterHistorico1()

        RotinaErro = "EnterHistorico1"

        Try

            ' Only an empty Histórico 1 is checked. On success nothing else happens, and the focus
            ' stays in the field.
            If txtHistorico1.Text = "" Then

                MontaMsgBox("O Histórico 1 é obrigatório!", 2, paf_nome)
                txtHistorico1.Focus()
                Exit Sub

            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "txtPlanoContas1_KeyDown"

    Private Sub txtPlanoContas1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas1.KeyDown

        RotinaErro = "txtPlanoContas1_KeyDown"

        Try

            ' Enter on an empty first plan field opens the "PlanoContas1" picker. PlanoUmEdita
            ' then runs with whatever both plan fields hold after the picker closes.
            If e.KeyCode = Keys.Enter And txtPlanoContas1.Text = "" Then

                TelaEscolheItem("PlanoContas1", txtPlanoContas1, "")
                PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)

                e.Handled = False

                Exit Sub

            End If

            ' Backspace clears the whole field at once, not one character.
            If e.KeyCode = Keys.Back Then

                txtPlanoContas1.Text = ""

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "txtPlanoContas2_KeyDown"

    Private Sub txtPlanoContas2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas2.KeyDown

        RotinaErro = "txtPlanoContas2_KeyDown"

        Try

            ' Enter on an empty second field and F2 at any time run the same PlanoContasSelect
            ' lookup with the current text of both plan fields.
            If e.KeyCode = Keys.Enter And txtPlanoContas2.Text = "" Then

                If Not PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) Then

                    e.Handled = False
                    Exit Sub

                Else

                    e.Handled = False
                    Exit Sub

                End If

            End If

            If e.KeyCode = Keys.F2 Then

                If Not PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) Then

                    e.Handled = False
                    Exit Sub

                Else

                    e.Handled = False
                    Exit Sub

                End If

            End If

            If e.KeyCode = Keys.Back Then

                txtPlanoContas2.Text = ""

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "txtFornecedor_Credor_KeyDown"

    Private Sub txtFornecedor_Credor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor_Credor.KeyDown

        RotinaErro = "txtCredor_KeyDown1"

        Try

            ' F2 opens the "Credor" picker into txtFornecedor_Credor. Retorno6 and Retorno7 are
            ' then copied only into plan fields still equal to Nullo, so codes already typed are
            ' kept.
            If e.KeyCode = Keys.F2 Then

                TelaEscolheItem("Credor", txtFornecedor_Credor, "")

                If txtPlanoContas1.Text = Nullo Then txtPlanoContas1.Text = Retorno6
                If txtPlanoContas2.Text = Nullo Then txtPlanoContas2.Text = Retorno7

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#End Region

#Region "PbMenuCadastroContasFinanceiras_Click"

    Private Sub PbMenuCadastroContasFinanceiras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroContasFinanceiras.Click

        Try

            CadastroNovaConta()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when no edit is in progress and PageLoad(True, False) succeeds after the
    ''' account screen closes. It returns False otherwise, including on an exception, because of the
    ''' initial assignment.
    ''' </summary>
    Private Function CadastroNovaConta() As Boolean

        CadastroNovaConta = False

        RotinaErro = "CadastroNovaConta"

        Try

            If VerificaDigitacao() = False Then Return False

            TelaCadastroContasFinanceiras(False, TemWEB)

            ' The form is reloaded after the account screen closes.
            If PageLoad(True, False) = False Then Exit Function

            Return True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "PbMenuCadastroPlanoContas_Click"

    Private Sub PbMenuCadastroPlanoContas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroPlanoContas.Click

        Try

            ' Like the other menu shortcuts, this one refuses to open the screen while a record is
            ' being edited.
            If VerificaDigitacao() = False Then Exit Sub

            TelaCadastroPlanoContas(False, TemWEB)

            txtDataEmissao.Focus()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "txtDataLancamento_KeyDown"

    Private Sub txtDataLancamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataLancamento.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                EnterDataLcto()
                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks the entry date through LivroCaixaDataMaxima for the current account and ConfigLoja.
    ''' When the check fails, the date is replaced and the function returns False.
    ''' </summary>
    Private Function EnterDataLcto() As Boolean

        EnterDataLcto = False

        RotinaErro = "EnterDataLcto"

        Try

            If UsarCLS.LivroCaixaDataMaxima(txtDataLancamento.Text, cbNomeConta.SelectedValue, ConfigLoja, "") = False Then

                ' The double CDate with ToShortDateString drops the time part: a VarDataMaxima of
                ' 10/05 14:32 becomes 10/05 00:00.
                txtDataLancamento.DateTime = CDate(CDate(VarDataMaxima).ToShortDateString)
                LimpaeFoco(txtDataLancamento, False)

                Exit Function

            End If

            Return True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "txtTransferencia_KeyDown"

    Private Sub chkTransferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkTransferencia.KeyDown
        Try
            ' Enter on the checkbox calls BotaoInserir while VariavelGravacao is set and
            ' BtGravaRegistro(False) otherwise.
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BtGravaRegistro(False)
                End If
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when a checked transfer has an entry amount. For example, entry 50 with the
    ''' box checked is refused, while entry 0 with exit 50 passes.
    ''' </summary>
    Private Function EnterchkTransferencia() As Boolean

        EnterchkTransferencia = False

        RotinaErro = "EnterchkTransferencia"

        Try

            If chkTransferencia.Checked = True AndAlso CDblMister(txtEntrada.Text) > 0 Then

                Call MontaMsgBox("Transferencia só é valida para valores de saida !", 2, UsarCLS.paf_nome)
                chkTransferencia.Focus()
                Exit Function

            End If

            Return True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "PbMenuCadastroFormasPgto_Click"

    Private Sub PbMenuCadastroFormasPgto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroFormasPgto.Click

        Try

            If VerificaDigitacao() = False Then Exit Sub

            TelaCadastroFormasPagto(False, TemWEB)

            txtDataEmissao.Focus()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "VerificaDigitacao"

    ''' <summary>
    ''' Guard used by the menu handlers. It returns False with a message while VariavelGravacao is
    ''' set, and True otherwise. An exception leaves the initial False.
    ''' </summary>
    Private Function VerificaDigitacao() As Boolean

        VerificaDigitacao = False

        Try

            If VariavelGravacao = True Then

                MontaMsgBox("Encerre ou conclua a gravação primeiro!", 2, paf_nome)
                Exit Function

            Else


                Return True

            End If

        Catch ex As Exception

        End Try

    End Function

#End Region

End Class
