' Wires this partial form's button and keyboard events to its shared routines. The filter button
' starts the filter step, and Enter on the validator checkbox inserts or saves depending on the
' form's FrmGravando flag. Each handler catches and discards any exception it raises.
Imports ClassesSellerioNet
Imports System.data.SqlClient
Imports System.Drawing.Printing
Imports System.Web.UI.WebControls
Imports TecladoTouch

Partial Public Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm



#Region "Botões da Tela"



    Private Sub sbtFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFiltrar.Click
        Try


            FrmFiltro()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub chkCodigoValidador_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkCodigoValidador.KeyDown
        Try


            If e.KeyCode = Keys.Enter Then
                ' When FrmGravando is True, Enter runs BotaoInserir; otherwise it runs
                ' BotaoGravar, so one key serves both modes.
                If FrmGravando = True Then
                    BotaoInserir()
                    ' Leaving Handled False lets the control still process the Enter key after the
                    ' action runs.
                    e.Handled = False
                    Exit Sub
                Else
                    BotaoGravar()
                    e.Handled = False
                    Exit Sub
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region


#Region "Teclas de Atalho"

    Private Sub ChkTodosSubgrupos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ChkTodosSubgrupos.KeyPress
        Try
            ' Chr(13) is the carriage return that Enter produces.
            If e.KeyChar = Chr(13) Then

                ' Enter acts like Tab here, moving focus to the next control in tab order; marking
                ' the key handled keeps the Enter character itself from reaching the checkbox.
                SendKeys.Send("{Tab}")
                e.Handled = True

                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub


#End Region

End Class
