' Part of the gatekeeper registration form: it drives a TWAIN device capture, a bulk client insert
' from the typed fields, and menu shortcuts for card search and card generation. The card menus
' first pass through ValidaEmDigitacao, so they open only while no registration is in progress.
' Pressing Enter on the phone field runs CarregaTelefone, which may look up the client, fill and
' lock the form, and check whether the client is blocked. Checkbox handlers turn Enter into Tab
' and keep the man/woman boxes from being checked together.
Imports System.Data.SqlClient
Imports ClassesSelleRioNet
Imports VintaSoft.Twain


Imports Xceed.Chart.Core
Imports Xceed.Chart.Standard
Imports XC = Xceed.Chart.Utilities
Imports XCC = Xceed.Chart.Core
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.Control


Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Trabalha com a Camera "

    Private Function TestaCamera()

        ' Set before the Try, so the routine name is already recorded whichever device call
        ' throws.
        FuncoesDados.UsarCLS.RotinaErro = "CapturaImagem"

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Stopping first lets a repeated call restart the device from a known state instead of
            ' reusing an open session.
            VsTwain1.StopDevice()

            ' Each step runs only if the previous one succeeded: device started, then a source
            ' picked by the user, then that source opened.
            If VsTwain1.StartDevice = True Then
                If VsTwain1.SelectSource = True Then
                    VsTwain1.showUI = True
                    VsTwain1.disableAfterAcquire = True
                    VsTwain1.OpenDataSource()
                    ' Capabilities are set only after OpenDataSource, because they apply to the
                    ' opened source; the unit set here makes the layout below be read in inches.
                    VsTwain1.unitOfMeasure = _
                        VintaSoft.Twain.UnitOfMeasure.Inches
                    VsTwain1.pixelType = VintaSoft.Twain.PixelType.RGB
                    VsTwain1.resolution = 200
                    VsTwain1.brightness = VsTwain1.brightnessMaxValue
                    VsTwain1.contrast = 0
                    ' With inches as the unit, this asks for an area starting one inch in on both
                    ' axes, at 200 dpi with full brightness and zero contrast.
                    VsTwain1.SetImageLayout(1, 1, 5, 5)
                    VsTwain1.Acquire()
                End If
            End If

        Catch ex As Exception
            ' Any failure is both shown to the user and written to the error log, then the cursor
            ' is restored in Finally.
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region " Cadastro de Clientes por teclado "

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try

            ' Inserts the same typed client 10000 times; the form title shows the current count.
            For x As Integer = 1 To 10000

                If FuncoesDados.UsarCLS.ClientePortariaInsert(FuncoesDados.ConexaoFuncoesDados, txtNome.Text, PBarraOperador.Text, txtDDD.Text, txtTelefone.Text, txtEmail.Text, txtRG.Text, txtNascimento.Text, True, chkHomem.Checked, FuncoesDados.UsarCLS.ConfigLoja) = True Then
                End If
                Me.Text = x
                ' Called each pass so the form keeps processing events during the long loop.
                FuncoesDados.FrmEvento()

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Sub

#End Region

#Region " Procura Cartão "

    Private Sub PbMenuCartoesCadastrados_Click(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) _
                                                       Handles PbMenuCartoesCadastrados.Click
        ' Tela de procura de Cartões

        Try
            ' Opens the card search only when no registration is in progress; afterwards the card
            ' field is cleared and focused.
            If ValidaEmDigitacao() = True Then
                FuncoesDados.TelaProcuraCartaoPortaria()
                FuncoesDados.LimpaeFoco(txtCartao, True)
            Else
                Exit Sub
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuGerarCartoes_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                            Handles PbMenuGerarCartoes.Click
        Try
            ' Same gate as the search menu, applied before the card interval screen.
            If ValidaEmDigitacao() = True Then
                FuncoesDados.TelaIntervaloCartao()
                FuncoesDados.LimpaeFoco(txtCartao, True)
            Else
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuFocoFidelidade_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles PbMenuFocoFidelidade.Click
        ' Dá foco no campo fidelidade oportunidade de editar.
        Try
            txtFidelidade.Focus()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region " Valida cadastro Portaria em digitação "

    Private Function ValidaEmDigitacao() As Boolean
        Dim passou As Boolean = False
        Try
            ' A registration counts as started when the men's consumption field has text or the
            ' man checkbox is disabled; either condition blocks the caller and returns False.
            If txtConsumHomem.Text <> "" Or chkHomem.Enabled = False Then
                MsgBox("Cadastro iniciado...", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
            Else
                passou = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return passou
    End Function

#End Region

#Region " Captura o enter E coloca ddd o foco no telefone "

    Private Sub txtTelefone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone.KeyDown
        Try
            ' Key code 13 is Enter; Handled is left False so the key still reaches other handling
            ' after the lookup.
            If e.KeyCode = 13 Then
                CarregaTelefone()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the found client fails the blocked check or an exception occurs; a
    ''' search miss or a skipped search both return True.
    ''' </summary>
    Private Function CarregaTelefone() As Boolean
        Dim passou As Boolean = False
        Try
            '#######################################################################
            '# Caso haja telefone cadastrado no microterminal e exista no banco de #
            '# dados o telefone, carrega as informações do Cliente, mesmo que já  #
            '# tenha sido cadastrado no banco de dados um outro código na hora do  #
            '# cadastro do cliente                                                 #
            '#######################################################################

            If txtFidelidade.Text = "" And _
               txtTelefone.Text <> "" And _
               FuncoesDados.UsarCLS.Config_Cartao_Busca_Telefone_Portaria = True Then
                ' If no client has this phone, focus moves to the area code so the user keeps
                ' typing a new registration.
                If ProcuraPeloCliente("Telefone", txtTelefone.Text) = False Then
                    FuncoesDados.FrmEvento()
                    FuncoesDados.LimpaeFoco(txtDDD, False)
                Else
                    ' On a match the fields are filled and the form disabled before the blocked
                    ' check, so a blocked client gets a cleared form and focus back on the phone.
                    arzCampoTexto()
                    FrmDisabled()
                    If ValidaBloqueado() = False Then
                        LimpaTxtCliente(True)
                        FuncoesDados.LimpaeFoco(txtTelefone, False)
                        ' Leaves the Try with passou still False.
                        Exit Try
                    End If
                End If
            End If

            passou = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return passou
    End Function
#End Region

#Region " Sistema de Foco "

    Private Sub FocoObjeto()

        Try
            ' The first field to receive focus follows the same setting that enables phone lookup:
            ' phone when on, RG when off.
            If FuncoesDados.UsarCLS.Config_Cartao_Busca_Telefone_Portaria = False Then
                FuncoesDados.LimpaeFoco(txtRG, False)
            Else
                FuncoesDados.LimpaeFoco(txtTelefone, False)
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Sistema de Ação checkbox, usando tecla e mouse "

    Private Sub chkHomem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkHomem.KeyPress, chkCobrarConsumacao.KeyPress, chkMulher.KeyPress
        'SendKeys.Send("{Tab}") :=  faz o processo do vbtab, nele é possível fazer uma macro

        Try
            ' Enter on any of the three checkboxes moves focus to the next control; Handled stops
            ' the Enter itself from being processed further.
            If e.KeyChar = ChrW(Keys.Return) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub chkHomem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHomem.CheckedChanged

        Try
            ' Checking one box clears the other, but clearing one never checks the other, so both
            ' can end up unchecked.
            If chkHomem.Checked = True Then
                chkMulher.Checked = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub chkMulher_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMulher.CheckedChanged
        Try
            If chkMulher.Checked = True Then
                ' Clearing chkHomem fires its handler, which does nothing when unchecked, so the
                ' two handlers do not loop.
                chkHomem.Checked = False
            End If

        Catch ex As Exception

        End Try
    End Sub


#End Region

End Class
