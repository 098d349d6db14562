' Maintains payment methods for the cash book screen: a grid (GridView2) lists records, and
' selecting a row passes its "Código Forma Pagamento" cell to SelecionaRegistro, which fills the
' edit fields. The choice in cBoxPesquisa decides which search control is shown and which of three
' Execute calls reloads the grid. The shared flag VariavelGravacao blocks navigation, row
' selection and closing while an insert is pending. Row holds the grid row handle that the
' navigation and delete routines use, and UsarCLS.TemWEB decides whether the grid is reloaded
' locally or cleared. Most routines set UsarCLS.RotinaErro first, so that MontaMsgErro and
' MontaInsertErro report under that routine's label.
Option Explicit On

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Stimulsoft.Report
Imports System.IO.Ports
Imports System.Web.Mail.SmtpMail
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports TalraRel.FuncoesDados
Imports ClassesSelleRioNet.Cls_Agenda
Imports ClassesSelleRioNet.Cls_Cliente
Imports ClassesSelleRioNet.Cls_Fornecedores
Imports System.Net.Mail


Partial Public Class FRM_Cadastro_Livro_Caixa_Formas_Pgto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEIS GLOBAIS MODULO"

#End Region

#Region "CONTROLES"

#End Region

#Region "BOTAO EXCLUIR"
    'Exclui Items ao Click de botao.
    Private Function BotaoExcluir() As Boolean
        ' Every early exit below returns the False set here.
        BotaoExcluir = False
        ' Set before the Try block so that any error caught below is reported under this routine's
        ' label.
        UsarCLS.RotinaErro = "BotaoExcluir"

        Try
            ' An empty code means no record is loaded, so there is nothing to delete.
            If txtCodigo.Text = "" Then
                Exit Function
            End If
            ' Excluir is checked before the confirmation prompt, so a user without permission is
            ' never asked to confirm.
            If Excluir = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            ' The prompt shows the name from cbPagamento, and a reply of 7 stops the deletion.
            If FuncoesDados.MontaMsgBox("Deseja excluir a Forma de Pagamento: " & cbPagamento.Text & "?", 4, UsarCLS.paf_nome) = 7 Then
                Exit Function
            End If

            ' Both the record code and UsarCLS.ConfigLoja go through Formata_Numerico_Dados and
            ' are joined with a comma after the procedure name.
            Dim strSql As String = "Execute Formas_Pagamento_Deleta_Registro " & Formata_Numerico_Dados(txtCodigo.Text) _
                                 & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)


            ' If the delete call fails, the grid and fields are left as they were.
            If UsarCLS.DeletaRegistro(ConexaoFuncoesDados, strSql, UsarCLS.TemWEB) = False Then
                Exit Function
            End If

            ' Outside web mode the grid is reloaded and a neighbouring record is shown. In web
            ' mode the grid and the fields are simply cleared.
            If UsarCLS.TemWEB = False Then

                If ModoCarregamentoGrade() = False Then
                    Exit Function
                End If

                If GridView2.RowCount <> 0 Then

                    ' After the reload, the old handle may point past the end. For example, with 5
                    ' rows and row 4 deleted, 4 rows remain and handle 4 has no code, so Row
                    ' becomes 3 and the focus moves there.
                    If GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento") = "" Then
                        Row = (GridView2.RowCount - 1)
                        GridView2.FocusedRowHandle = Row
                    End If

                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento"), False)

                Else
                    ' The reload returned no rows, so only the fields are cleared.
                    LimpaTxtTela()
                End If
            Else
                LimpaGridControl(GridControl2)
                LimpaTxtTela()
            End If

            ' Focus returns to the quick search box whichever branch ran.
            txtBuscaRapida.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "BOTAO FECHAR TELA"
    'Fecha tela.
    Private Sub FechaTela()
        UsarCLS.RotinaErro = "FechaTela"

        Try
            ' Closing is refused while an insert is pending. Otherwise a reply of 6 to the prompt
            ' closes the form.
            If VariavelGravacao = False Then

                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 5, UsarCLS.paf_nome) = 6 Then
                    Me.Close()
                End If

            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub
#End Region

#Region "BOTÃO PROXIMO REGISTRO"
    'Muda para o pŕoximo registro.
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"

        Try
            ' An empty grid has no selected row to move from.
            If GridView2.RowCount = 0 Then Exit Sub

            ' Uses the first selected row. On the last row nothing happens; for example, with 10
            ' rows and row 9 selected, 9 + 1 = 10 and the routine stops.
            If (GridView2.GetSelectedRows(0) + 1) = GridView2.RowCount Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)

            ' The next row's code is read before anything moves, and an empty code stops here with
            ' the focus unchanged.
            Dim Codigo As String = GridView2.GetRowCellDisplayText(Row + 1, "Código Forma Pagamento")

            If Codigo = "" Then Exit Sub
            SelecionaRegistro(Codigo, False)
            ' Row and the focus are advanced only after the record has been loaded.
            Row = Row + 1
            GridView2.FocusedRowHandle = Row

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    'Volta para o registro anterior.
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"

        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            ' Row 0 has no previous row.
            If GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Forma Pagamento"), False)
            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub
#End Region

#Region "SELECIONA LINHA GRID"
    'Seleciona o registro da linha em foco.
    Private Sub SelecionaLinhaGrid()
        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"

        Try

            ' Negative handles, which XtraGrid uses for group rows and for "no row", are skipped
            ' so that no empty code reaches SelecionaRegistro.
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Sub
            End If
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento"), False)

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub
#End Region

#Region "BOTOES DESLOCAMENTO"

    ''' <summary>
    ''' Exceptions are swallowed here. The routines these click handlers call report their own
    ''' errors.
    ''' </summary>
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Navigation is ignored while a new item is being inserted, so the record being typed is not
    ''' replaced.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "CAMPO DE PESQUISA"

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try
            ' Enter runs the same filter as the Filtrar button.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "BOTÃO RESTAURAR"

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try

            ' Clears the search text, then reloads the unfiltered grid through
            ' ModoCarregamentoGrade.
            txtBuscaRapida.Text = ""
            ModoCarregamentoGrade()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "BOTÃO FILTRAR"

    Private Sub FiltraGrade()

        Dim Sql As String

        UsarCLS.RotinaErro = "FiltraGrade1"

        Try

            ' Index 1 searches by deposit account through the txtBuscaRapida2 picker. Every other
            ' index needs typed text.
            If cBoxPesquisa.SelectedIndex = 1 Then

                If txtBuscaRapida2.Text = "" Then
                    FuncoesDados.MontaMsgBox("Nenhuma conta selecionada!", 2, UsarCLS.paf_nome)
                    Exit Sub
                End If

            Else

                If txtBuscaRapida.Text = "" Then
                    FuncoesDados.MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If

                ' In web mode the text needs at least 3 characters, so "ab" is rejected and focus
                ' returns to the box.
                If (UsarCLS.TemWEB = True) And (txtBuscaRapida.Text.Length < 3) Then
                    MsgBox("Só serão aceitos acima de 2 caracteres!", 48, UsarCLS.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If

            End If

            ' The selected index picks the procedure. cBoxPesquisa.Text is always sent as the
            ' first argument and ConfigLoja as the last.
            Select Case cBoxPesquisa.SelectedIndex

                Case 0
                    Sql = "Execute Formas_Pagamento_Filta_Grade_Numero " _
                        & Formata_Texto_Dados(cBoxPesquisa.Text) _
                        & "," & Formata_Numerico_Dados(txtBuscaRapida.Text) _
                        & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)

                Case 1
                    ' The account comes from the picker's SelectedValue, not its displayed text.
                    Sql = "Execute Formas_Pagamento_Filta_Grade_Conta_Deposito " _
                        & Formata_Texto_Dados(cBoxPesquisa.Text) _
                        & "," & Formata_Numerico_Dados(CStr(txtBuscaRapida2.SelectedValue)) _
                        & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)

                ' The text is wrapped in percent signs, the SQL wildcard, so "card" becomes
                ' "%card%".
                Case 2, 3, 4

                    Sql = "Execute Formas_Pagamento_Filta_Grade_Texto " _
                        & Formata_Texto_Dados(cBoxPesquisa.Text) _
                        & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") _
                        & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)

            End Select

            ' A failed load and an empty result each show their own message and stop.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Sql, UsarCLS.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados da lista!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            If GridView2.RowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted

        Try

            TrocaCriterioBusca()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches the search input to match the criterion. The first Select sets the format and
    ''' length, and the second Select decides which control is visible.
    ''' </summary>
    Private Sub TrocaCriterioBusca()

        UsarCLS.RotinaErro = "TrocaCriterioBusca"

        Try

            Select Case cBoxPesquisa.SelectedIndex

                ' Code search accepts only numbers, up to 8 characters.
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtBuscaRapida.MaxLength = 8

                ' Index 1 leaves the text box settings unchanged because the picker is used
                ' instead.
                Case 1

                ' Text criteria accept free text, up to 50 characters.
                Case 2, 3, 4
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    txtBuscaRapida.MaxLength = 50

                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtBuscaRapida.MaxLength = 8

            End Select


            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 2, 3, 4
                    txtBuscaRapida.BringToFront()
                    txtBuscaRapida.Visible = True
                    txtBuscaRapida2.Visible = False
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, True)


                ' The text box is sent behind the picker and hidden, and the picker gets the
                ' focus.
                Case 1
                    txtBuscaRapida.SendToBack()
                    txtBuscaRapida2.Visible = True
                    txtBuscaRapida.Visible = False
                    txtBuscaRapida2.Focus()

                Case Else
                    txtBuscaRapida.BringToFront()
                    txtBuscaRapida.Visible = True
                    txtBuscaRapida2.Visible = False
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, True)

            End Select

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

#Region "BOTOES PRATICIDADE"

#Region "BOTAO INSERRIR"

    ''' <summary>
    ''' The menu buttons forward to the shared routines and swallow any exception.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click

        Try
            BotaoInserir()
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "BOTAO GRAVAR"

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click

        Try
            BotaoGravar()
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "BOTAO EXCLUIR"

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click

        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "BOTÃO CANCELAR"

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click

        Try
            BotaoCancela()
        Catch ex As Exception

        End Try

    End Sub

#End Region

#End Region

#Region "FECHAR COM ESCAPE"

    ''' <summary>
    ''' PageDown and PageUp act like the next and previous buttons, and Escape closes the form. All
    ''' three are ignored while an insert is pending.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Formas_Pgto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        UsarCLS.RotinaErro = "FRM_Cadastro_Lojas_KeyDown"

        Try

            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If

                If e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            ' The check on VariavelGravacao is repeated here because Escape is tested outside the
            ' block above.
            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub
#End Region

#Region "CONTA DEPOSITO"

    ''' <summary>
    ''' In the first chart-of-accounts field, Enter on an empty field or F2 opens the
    ''' TelaEscolheItem picker for "PlanoContas1". PlanoUmEdita then receives both fields.
    ''' </summary>
    Private Sub txtPlanoContas1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas1.KeyDown

        UsarCLS.RotinaErro = "txtPlanoContas1_KeyDown"

        Try

            If e.KeyCode = Keys.Enter And txtPlanoContas1.Text = "" Then
                FuncoesDados.TelaEscolheItem("PlanoContas1", txtPlanoContas1, "")
                FuncoesDados.PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                FuncoesDados.TelaEscolheItem("PlanoContas1", txtPlanoContas1, "")
                FuncoesDados.PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)
                e.Handled = False
                Exit Sub
            End If

            ' Backspace clears the whole field rather than one character.
            If e.KeyCode = Keys.Back Then
                txtPlanoContas1.Text = ""
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' In the second field, Enter or F2 opens PlanoContasSelect when the field is empty. Enter on a
    ''' filled field commits the record instead.
    ''' </summary>
    Private Sub txtPlanoContas2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas2.KeyDown

        UsarCLS.RotinaErro = "cbContaDeposito_KeyDown"

        Try

            If e.KeyCode = Keys.Enter Then

                If txtPlanoContas2.Text = "" Then
                    ' Both results of PlanoContasSelect end the same way; the check only decides
                    ' which exit is taken.
                    If PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) = False Then
                        e.Handled = False
                        Exit Sub
                    End If
                    e.Handled = False
                    Exit Sub
                Else
                    ' With an insert pending, Enter calls BotaoInserir; otherwise it calls
                    ' BotaoGravar.
                    If VariavelGravacao = True Then
                        BotaoInserir()
                        e.Handled = False
                        Exit Sub
                    Else
                        BotaoGravar()
                        e.Handled = False
                        Exit Sub
                    End If

                End If

            End If

            If e.KeyCode = Keys.F2 Then
                If PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) = False Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False
                Exit Sub
            End If

            ' Backspace clears the whole second field.
            If e.KeyCode = Keys.Back Then
                txtPlanoContas2.Text = ""
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region "GRID"

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try

            ' A click loads the clicked row only when no insert is pending.
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        UsarCLS.RotinaErro = "GridView2_KeyUp1"

        Try

            If VariavelGravacao = False Then
                ' In web mode only Enter loads the focused row. Locally, arrow and page keys also
                ' load each row as the user moves, because KeyUp fires after the focus has already
                ' changed.
                If UsarCLS.TemWEB = True Then

                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        ' After Enter, the focus jumps to the edit fields so that the loaded
                        ' record can be changed.
                        cbPagamento.Focus()
                        Exit Sub
                    End If

                Else

                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        cbPagamento.Focus()
                        Exit Sub
                    End If

                    If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        Exit Sub
                    End If

                End If

            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Expands every group after grouping, so that data rows stay visible and clickable.
            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "MENU"
    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            ' Moves the focus to the quick search box when the menu button is clicked.
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "FOCO"

    Private Sub FRM_Cadastro_Livro_Caixa_Formas_Pgto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            ' AberturaTela is cleared after the first paint, so this focus choice runs once. Web
            ' mode or a grid with rows focuses the search box; an empty local grid focuses
            ' cbPagamento so a first record can be typed.
            If AberturaTela = True Then
                If UsarCLS.TemWEB = True Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        cbPagamento.Focus()
                    End If
                End If
            End If

            AberturaTela = False


        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "ADICIONA COLUNAS EM DATASET"

    ''' <summary>
    ''' Adds a column to Table, with Tipo 1 for Decimal, 2 for String and 3 for Boolean. Any other
    ''' value leaves the DataColumn default, which is String. The result is True only after the
    ''' column is added, and a duplicate name throws, so the result stays False and the error is
    ''' reported.
    ''' </summary>
    Private Function AdicionaColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean

        Dim Column As DataColumn
        AdicionaColunaDataSet = False
        UsarCLS.RotinaErro = "AdicionaColunaDataSet"

        Try

            Column = New DataColumn

            Column.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    'Decimal
                    Column.DataType = Type.GetType("System.Decimal")

                Case 2
                    'Texto
                    Column.DataType = Type.GetType("System.String")

                Case 3
                    'Boolean
                    Column.DataType = Type.GetType("System.Boolean")

            End Select


            'Adiciona a coluna na tabela:

            Table.Columns.Add(Column)

            AdicionaColunaDataSet = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "ADICIONA LINHA DATASET"

    ''' <summary>
    ''' Appends one row to the first table of ds, placing Pagamento in column 0 and Codigo in column
    ''' 1. That table therefore needs at least two columns. Errors are ignored without any message.
    ''' </summary>
    Private Sub AdicionaLinhaDataSet(ByVal Pagamento As String, ByVal Codigo As String)
        Dim linha As DataRow

        Try

            linha = ds.Tables(0).NewRow()

            linha(0) = Pagamento
            linha(1) = Codigo

            ds.Tables(0).Rows.Add(linha)

        Catch ex As Exception
        End Try

    End Sub

#End Region

    Private Sub cbContaDeposito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbContaDeposito.KeyDown
        Try

            ' Enter moves the focus from the deposit account to the second chart-of-accounts
            ' field.
            If e.KeyCode = Keys.Enter Then
                txtPlanoContas2.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbPagamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPagamento.KeyPress
        Try

            ' Enter is turned into Tab so that the focus moves to the next control, and Handled =
            ' True keeps the Enter key from reaching the combo.
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPlanoContas1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlanoContas1.TextChanged
        Try
            ' While LimpaPlano2 is True, any change to the first field resets the second field to
            ' Nullo. The flag is then set back to True, so a False setting spares only the next
            ' change.
            If LimpaPlano2 = True Then
                txtPlanoContas2.Text = Nullo
            End If

            LimpaPlano2 = True

        Catch ex As Exception

        End Try
    End Sub

End Class
