' Collects a prism number and a vehicle plate and prints a parking valet ticket from them. On
' load, PageLoad sets the error-reporting context on UsarCLS and clears the fields, and the form
' closes if that setup fails. The continue button and Enter in the plate field both run
' FinalizaEscolha, which checks the inputs, prints, and closes the form on success. Esc and the
' end button close the form, and cancel only clears the fields.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Public Class FRM_Valetes_Estacionamento
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad(False) Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if the error context is set and the fields are cleared without an
    ''' exception. The Load handler closes the form when it returns False.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean
        Dim Retorno As Boolean = False

        ' Set before the Try so that MontaMsgErro and MontaInsertErro report an exception under
        ' this routine's name.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Servico Valetes Estacionamento"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaCampos()

            Retorno = True
            Exit Try

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Sub LimpaCampos()
        Try
            txtPrisma.Text = ""
            txtPlaca.Text = ""
            ' Puts the cursor in the prism field, which is the first field FinalizaEscolha checks.
            txtPrisma.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = 27 Then 'SE FOR ESC
                FechaTela()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click
        Try
            FinalizaEscolha()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtPlaca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlaca.KeyDown
        Try
            ' Key code 13 is Enter, so Enter in the plate field submits just like the continue
            ' button.
            If e.KeyCode = 13 Then
                FinalizaEscolha()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function FinalizaEscolha() As Boolean
        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "FinalizaEscolha"
        Try

            ' The checks stop at the first empty field, prism before plate, and focus it so the
            ' user can fill it in.
            If txtPrisma.Text = "" Then
                MontaMsgBox("Coloque o número do prisma!", 2, UsarCLS.paf_nome)
                txtPrisma.Focus()
                Exit Try
            End If

            If txtPlaca.Text = "" Then
                MontaMsgBox("Coloque a placa do veículo!", 2, UsarCLS.paf_nome)
                txtPlaca.Focus()
                Exit Try
            End If

            ' A failed print leaves the form open with both values kept, so the user can retry.
            If Not UsarCLS.ImprimeValetesEstacionamento(UsarCLS.ConexaoDados, "VALETES", "c:\ms\sellerionet\sellerionet.ini", txtPrisma.Text, txtPlaca.Text) Then
                MontaMsgBox("Erro ao gerar impresso de valetes!", 2, UsarCLS.paf_nome)
                Exit Try
            End If

            Me.Close()

            Retorno = True
            Exit Try

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Unlike Esc or the end button, cancel keeps the form open and only resets the inputs.
    ''' </summary>
    Private Sub PbMenuCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela.Click
        Try
            LimpaCampos()
        Catch ex As Exception
        End Try
    End Sub
End Class
