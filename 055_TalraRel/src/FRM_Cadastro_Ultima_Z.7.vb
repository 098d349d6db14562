' This code handles the toolbar buttons and the Enter key on a record-entry form. Toolbar clicks
' call BotaoGravar, BotaoExcluir and BotaoCancela, and the search button calls LimpaeFoco on the
' quick-search box. The Paint handler uses the shared FrmOpen flag to set that focus only once
' after FrmOpen is set True. Enter in the sales field saves through BotaoInserir or BotaoGravar,
' depending on ComGravacao. Enter in a combo box moves to the next control, and Enter in the date
' or serial field runs ValidaDuplicado first.
Imports SegurancaMisterChef.ccriptografa
Imports Mentality.Componentes.VB
Imports System.Data.SqlClient

Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    'DECLARAÇÃO DE VARIAVEIS
    'Entre outros fins esta varivel "FrmOpen" é utilizada para posicionar o foco do curso no formulário

#Region " Botoes do Menu Gravar  Cancela... "
    ''' <summary>
    ''' Any exception from saving is shown in a message box titled with the form caption, so the
    ''' form stays open with its data intact.
    ''' </summary>
    Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Delete errors are reported the same way as save errors.
    ''' </summary>
    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike save and delete, any exception raised while cancelling is swallowed with no message.
    ''' </summary>
    Private Sub PbMenuCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Paint fires on every repaint, so FrmOpen limits the focus change to the first paint after it
    ''' was set True. The Finally block clears the flag on every path, including the early Exit Sub
    ''' and any exception.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If FrmOpen = True Then
                If FuncoesDados.UsarCLS.TemWEB = True Then
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Else
                    ' Both branches call the same LimpaeFoco. The grid row count only decides
                    ' whether Exit Sub leaves early, and Finally still runs either way.
                    If GridView2.DataRowCount > 0 Then
                        FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                        Exit Sub
                    End If
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                End If
            End If
        Catch ex As Exception
        Finally
            FrmOpen = False
        End Try
    End Sub

#Region "  /* CRIAÇÃO DA INTERPRETAÇÃO ENTER  */"


    Private Sub txtVendaBruta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVendaBruta.KeyDown
        Try
            '39->Keys.Right
            '38->Keys.Up
            '13->Keys.Enter

            If e.KeyCode = Keys.Enter Then 'It was the enter key

                ' When ComGravacao is True, Enter calls BotaoInserir, otherwise BotaoGravar.
                ' Exceptions from either are swallowed here, unlike the toolbar save, which shows
                ' them.
                If ComGravacao = True Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' A single handler serves all sixteen combo boxes, cbTP01 through cbTP16, so Enter behaves the
    ''' same in each.
    ''' </summary>
    Private Sub cbTP01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbTP01.KeyPress, _
                                                                                                                        cbTP02.KeyPress, _
                                                                                                                        cbTP03.KeyPress, _
                                                                                                                        cbTP04.KeyPress, _
                                                                                                                        cbTP05.KeyPress, _
                                                                                                                        cbTP06.KeyPress, _
                                                                                                                        cbTP07.KeyPress, _
                                                                                                                        cbTP08.KeyPress, _
                                                                                                                        cbTP09.KeyPress, _
                                                                                                                        cbTP10.KeyPress, _
                                                                                                                        cbTP11.KeyPress, _
                                                                                                                        cbTP12.KeyPress, _
                                                                                                                        cbTP13.KeyPress, _
                                                                                                                        cbTP14.KeyPress, _
                                                                                                                        cbTP15.KeyPress, _
                                                                                                                        cbTP16.KeyPress

        Try

            ' Chr(13) is the carriage return that Enter produces. Sending Tab moves focus to the
            ' next control in tab order. Setting Handled to True stops the Enter character from
            ' reaching the combo box.
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtDataMovimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataMovimento.KeyDown
        Try

            '13->Keys.Enter
            If e.KeyCode = Keys.Enter And ComGravacao = True Then 'It was the enter key

                ' If ValidaDuplicado returns False, the handler exits before LimpaeFoco, so focus
                ' stays in the date field. Enter only triggers this check when ComGravacao is
                ' True.
                If ValidaDuplicado() = False Then
                    e.Handled = False
                    Exit Sub
                End If

                ' LimpaeFoco runs only after the duplicate check passes. Handled stays False, so
                ' the key still gets default processing.
                FuncoesDados.LimpaeFoco(txtDataMovimento, False)
                e.Handled = False

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtNumeroSerieECF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroSerieECF.KeyDown
        Try

            '13->Keys.Enter
            If e.KeyCode = Keys.Enter And ComGravacao = True Then 'It was the enter key

                ' This repeats the date field's duplicate check. A False result leaves focus in
                ' the serial number field.
                If ValidaDuplicado() = False Then
                    e.Handled = False
                    Exit Sub
                End If

                ' LimpaeFoco is reached only when ComGravacao is True and ValidaDuplicado returned
                ' True.
                FuncoesDados.LimpaeFoco(txtNumeroSerieECF, False)
                e.Handled = False

            End If
        Catch ex As Exception
        End Try

    End Sub
#End Region

End Class
