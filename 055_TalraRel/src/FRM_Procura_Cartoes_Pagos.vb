' Searches paid cards and shows the results in the GridControl2 grid. On load it sets the shared
' UsarCLS error context, clears and focuses the search box and selects the first criterion. Enter
' in the box or a click on the filter label runs FiltraGrade, which builds an Execute statement
' for a stored procedure from the chosen criterion and typed text and loads the grid through
' CarregaGridTotalLocal. btTodos clears the text and loads every row through
' ModoCarregamentoGrade. SelecionaLinhaGrid copies the focused row's card into NºCartao.
Option Explicit On
Imports DevExpress.XtraEditors
Imports FuncoesDados.UsarCLS
Imports DevExpress.Utils
Partial Public Class FRM_Procura_Cartoes_Pagos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Filled by SelecionaLinhaGrid from the focused row's "Cartão" cell; it is reset to empty
    ''' first, so it stays empty when no usable row is focused.
    ''' </summary>
    Public NºCartao As String
    Public MsgBloqueados As String
    ''' <summary>
    ''' Kept as Double and converted with CInt before it is passed to the grid as a row handle.
    ''' </summary>
    Dim Row As Double

    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' If PageLoad fails, the form closes at once; any exception here is ignored.
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoad() As Boolean
        Dim pbOK As Boolean = False
        ' Names the running routine in shared UsarCLS state before the Try; each routine in this
        ' form sets it on entry.
        UsarCLS.RotinaErro = "PageLoad"

        Try
            UsarCLS.FormularioProgramaErro = "Vendas Procura Cartões Pagos"
            UsarCLS.ExeProgramaErro = "TalraRel"
            FuncoesDados.LimpaeFoco(txtDigiteAqui, True)
            cbCriterioBusca.SelectedIndex = 0
            pbOK = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return pbOK
    End Function

    Private Function ModoCarregamentoGrade() As Boolean
        Dim pbOK As Boolean = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            ' With text present, the work goes to FiltraGrade and True is returned whatever it
            ' finds, since FiltraGrade shows its own messages.
            If txtDigiteAqui.Text <> "" Then
                FiltraGrade()

                pbOK = True
                Return pbOK
            End If

            ' With no text, every row is loaded without a prompt; a failed load returns False
            ' without a message.
            If Not CarregaGridTotalLocal(ConexaoDados, GridControl2, "Execute Procura_Cartoes_Pagos_Carrega_Grade", False) Then
                pbOK = False
                Return pbOK
            End If

            ' An empty result returns False and puts focus back in the search box.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, paf_nome)
                txtDigiteAqui.Focus()
                Return pbOK
            End If
            GridControl2.Focus()
            pbOK = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

        Return pbOK
    End Function

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                ' Delete is left unhandled, so the grid keeps its default handling of the key.
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Procura_Cartoes_Portaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Procura_Cartoes_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try
            ' Runs on every repaint, so the form returns to maximized after any paint.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtDigiteAqui_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDigiteAqui.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTodos.Click
        UsarCLS.RotinaErro = "btTodos_Click"
        Try

            ' Answering No leaves the grid unchanged.
            If MontaMsgBox("Carregar todos os cartões?", 4, paf_nome) = vbNo Then
                Exit Sub
            End If

            ' Clearing the text sends ModoCarregamentoGrade down its load-all branch instead of
            ' FiltraGrade.
            txtDigiteAqui.Text = ""
            If Not ModoCarregamentoGrade() Then
                Exit Sub
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade"
        Try
            Dim sSelect As String
            If txtDigiteAqui.Text = "" Then

                ' Lets pending UI messages run before the confirmation prompt opens.
                Application.DoEvents()
                If MontaMsgBox("Carregar todos os cartões?", 4, paf_nome) = vbNo Then
                    Exit Sub
                End If
                sSelect = "Execute Procura_Cartoes_Pagos_Carrega_Grade"
            Else
                ' Criterion 0 sends the typed value through numeric formatting with False as the
                ' third argument; any other criterion wraps the text in % (e.g. "ANA" becomes
                ' "%ANA%") and sends True. Both send the criterion's display text as the first
                ' argument.
                Select Case cbCriterioBusca.SelectedIndex
                    Case 0
                        sSelect = "Execute Procura_Cartoes_Pagos_Filtra_Grade " & Formata_Texto_Dados(cbCriterioBusca.Text) & "," & Formata_Numerico_Dados(txtDigiteAqui.Text) & "," & Formata_Booelano_Dados(False)
                    Case Else
                        sSelect = "Execute Procura_Cartoes_Pagos_Filtra_Grade " & Formata_Texto_Dados(cbCriterioBusca.Text) & "," & Formata_Texto_Dados("%" & txtDigiteAqui.Text & "%") & "," & Formata_Booelano_Dados(True)
                End Select
            End If

            ' Unlike ModoCarregamentoGrade, a failed load here tells the user.
            If Not CarregaGridTotalLocal(ConexaoDados, GridControl2, sSelect, False) Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, paf_nome)
                Exit Sub
            End If
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, paf_nome)
                txtDigiteAqui.Focus()
                Exit Sub
            End If
            GridControl2.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub cbCriterioBusca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCriterioBusca.SelectionChangeCommitted

        UsarCLS.RotinaErro = "cbCriterioBusca_SelectedIndexChanged"
        Try
            Select Case cbCriterioBusca.SelectedIndex
                Case 0
                    UsarCLS.RotinaErro = "cBoxPesquisa_SelectedIndexChanged1"
                    ' Criterion 0 gets Formatacao 8 and at most 8 characters; every other
                    ' criterion gets Formatacao 0 and at most 50. This matches the numeric and
                    ' text branches in FiltraGrade.
                    txtDigiteAqui.Formatacao = 8
                    txtDigiteAqui.MaxLength = 8
                Case Else
                    UsarCLS.RotinaErro = "cBoxPesquisa_SelectedIndexChanged3"
                    txtDigiteAqui.Formatacao = 0
                    txtDigiteAqui.MaxLength = 50
            End Select
            ' Clears the box so text typed for the previous criterion is not sent under the new
            ' one.
            FuncoesDados.LimpaeFoco(txtDigiteAqui, True)
        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

    Private Function SelecionaLinhaGrid() As Boolean
        Dim pbOK As Boolean = False
        UsarCLS.RotinaErro = "SelecionaLinhaGrid"

        Try
            NºCartao = ""
            ' A negative handle, such as no focused row, ends with False and an empty NºCartao.
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Function
            ' Reads the display text, so the card number comes back as the grid formats it; a
            ' blank cell also ends with False.
            NºCartao = GridView2.GetRowCellDisplayText(CInt(Row), "Cartão")
            If NºCartao = "" Then
                Exit Function
            End If
            pbOK = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

        Return pbOK
    End Function


End Class
