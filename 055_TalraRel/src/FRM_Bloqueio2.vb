' Lets an operator block or unblock a card by typing its number and pressing Enter, with two check
' boxes that always hold opposite values choosing the action. On load and after each successful
' change, the grid is refilled with the list of blocked cards. That grid is the only thing
' consulted to decide whether a card is already blocked. Bloquear normalizes the number, checks
' the grid, asks for confirmation and runs the block or unblock procedure. It then reads card
' info, writes an occurrence log on the local connection and reloads the grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports FuncoesDados
Imports System.Data.SqlClient

Public Class FRM_Bloqueio2
    Dim PodeFechar As Boolean
    Dim NºCartao As String
    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failed load, including a failed grid fill, closes the form as soon as it opens.
        If PageLoad() = False Then Me.Close()
    End Sub

#Region "Rotinas Genéricas"

    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro is shared state in UsarCLS, and each routine overwrites it before its Try so
        ' the error calls in its Catch run under its own name.
        UsarCLS.RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Vendas Bloqueio de Cartões"
            UsarCLS.ExeProgramaErro = "TalraRel"

            'Carrega Grade de Dados
            If ModoCarregamentoGrade() = False Then Exit Function

            ' Lets pending window messages run so the form is drawn before focus goes to the card
            ' box.
            Application.DoEvents()
            txtNCartao.Focus()

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function


    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try
            ' SelecionaCartaoGrade reads this grid's "Cartão" column as the list of blocked cards,
            ' so the grid must be reloaded after every block or unblock or later checks go stale.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Bloqueio_Desbloqueio_Carrega_Grade", False) = False Then
                ModoCarregamentoGrade = False
                Exit Function
            End If
            ModoCarregamentoGrade = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Bloquear/desbloquear"

    Private Sub txtNCartao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCartao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The box is disabled while Bloquear runs so a second Enter cannot start another
                ' request; LimpaeFoco is called whatever Bloquear returns.
                txtNCartao.Enabled = False
                Bloquear()
                e.Handled = False
                LimpaeFoco(txtNCartao, True)
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function Bloquear() As Boolean
        Bloquear = False
        UsarCLS.RotinaErro = "Bloquear"
        Dim result As String

        Try
            If txtNCartao.Text = "" Then
                Bloquear = False
                Exit Function
            Else
                ' Round-tripping through CDbl normalizes the number, e.g. "00123" becomes "123",
                ' so it matches the grid's display text and the procedure parameter; non-numeric
                ' text throws and is reported by the Catch.
                txtNCartao.Text = CDbl(txtNCartao.Text)
            End If

            'Bloqueio de Cartões
            If chkBloqueio.Checked Then
                ' Occurrence type written to the log further down.
                result = "BLOQUEIOS"

                'VERIFICADO JÁ BLOQUEADO
                If SelecionaCartaoGrade() Then
                    MontaMsgBox("Este cartão já está bloqueado!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' Type 4 asks a yes/no question; a return of 7 cancels with nothing changed.
                If CDbl(MontaMsgBox("Confirmar o bloqueio do cartão " & txtNCartao.Text & "?", 4, UsarCLS.paf_nome)) = 7 Then
                    Bloquear = False
                    Exit Function
                End If

                If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "Execute Bloqueia_Cartao " & Formata_Texto_Dados(txtNCartao.Text), False) = False Then
                    Bloquear = False
                    Exit Function
                End If

                'DesBloqueio de Cartões
            Else
                ' When the block box is unchecked, the unblock box is the checked one, so this
                ' branch is the unblock path.
                result = "DESBLOQUEIOS"

                'VERIFICADO NÃO BLOQUEADO
                If Not SelecionaCartaoGrade() Then
                    MontaMsgBox("Este cartão não está bloqueado!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If

                If CDbl(MontaMsgBox("Confirmar o desbloqueio do cartão " & txtNCartao.Text & "?", 4, UsarCLS.paf_nome)) = 7 Then
                    Bloquear = False
                    Exit Function
                End If

                ' Unblocking goes through DeletaRegistro, while blocking used
                ' InserirAtualizaRegistro.
                If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "Execute Desbloqueia_Cartao " & Formata_Texto_Dados(txtNCartao.Text), False) = False Then
                    Bloquear = False
                    Exit Function
                End If
            End If

            Try
                ' Requests the card's Limite and Valor Consumação fields. Any exception here is
                ' swallowed so the log is still written, using whatever Retorno1 and Retorno2 then
                ' hold; each value is passed twice to OcorrenciaCartaoInsert.
                UsarCLS.ProcuraCampos("Limite", "Valor Consumação", "", "", "", "", "", "", "", "", UsarCLS.ConexaoDados, "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " & Formata_Texto_Dados(txtNCartao.Text), False)
            Catch ex As Exception
            End Try

            'INSERE LOG DE BLOQUEIO OU DESBLOQUEIO
            If UsarCLS.OcorrenciaCartaoInsert(UsarCLS.ConexaoDadosLocal, result, txtNCartao.Text, UsarCLS.Retorno1, UsarCLS.Retorno1, UsarCLS.Retorno2, UsarCLS.Retorno2) = False Then
                Bloquear = False
                Exit Function
            End If

            ' Refreshes the blocked list so the next check sees this change.
            If ModoCarregamentoGrade() = False Then
                Bloquear = False
                Exit Function
            End If

            Bloquear = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Function SelecionaCartaoGrade() As Boolean
        SelecionaCartaoGrade = False
        UsarCLS.RotinaErro = "SelecionaCartao"
        Dim i As Integer

        Try
            ' Linear scan comparing display text exactly; an empty grid or no match leaves the
            ' result False.
            For i = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellDisplayText(i, "Cartão") = txtNCartao.Text Then
                    SelecionaCartaoGrade = True
                    Exit Function
                End If
            Next
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

    Private Sub chkBloqueio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkBloqueio.KeyPress, chkDesbloqueio.KeyPress
        Try
            ' Enter on either check box moves on to the next control, as Tab would.
            If e.KeyChar = ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The two CheckedChanged handlers keep the boxes opposite. Unchecking block sets unblock to
    ''' True; unblock's handler then sets block to False, which it already is, so no further event
    ''' fires and the cascade stops.
    ''' </summary>
    Private Sub chkBloqueio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBloqueio.CheckedChanged
        Try
            If Not chkBloqueio.Checked Then
                chkDesbloqueio.Checked = True

            Else
                chkDesbloqueio.Checked = False

            End If
            Application.DoEvents()
            txtNCartao.Focus()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Mirror of chkBloqueio_CheckedChanged, which keeps the two boxes opposite; both return focus
    ''' to the card box.
    ''' </summary>
    Private Sub chkDesbloqueio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDesbloqueio.CheckedChanged
        Try
            If Not chkDesbloqueio.Checked Then
                chkBloqueio.Checked = True

            Else
                chkBloqueio.Checked = False

            End If
            Application.DoEvents()
            txtNCartao.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
                e.Handled = False
                Exit Sub

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click

    End Sub

    Private Sub txtNCartao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNCartao.TextChanged

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
