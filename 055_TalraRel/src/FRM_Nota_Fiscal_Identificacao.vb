' Reserves the next BNF number for this cash register and hands the chosen number, series and
' subseries to the shared UsarCLS state. On load the form sizes itself for touch or keyboard use
' and clears its fields. It then runs a database procedure that returns a lock flag and the
' current number, and repeats it until the number is free or the user gives up. Accepting runs
' Finaliza, which checks the fields, advances the number in the database and closes the form. The
' skip-note buttons advance the number and reload instead. The dblCampo flag decides whether
' closing releases the reserved number.
#Region " Imports "
Imports System.ComponentModel
#End Region

Public Class FRM_Nota_Fiscal_Identificacao

    Private ObjFoco As String
    ''' <summary>
    ''' True while no number has been accepted. The Closing handler releases the reserved BNF number
    ''' only while this stays True, and Finaliza clears it after storing a number.
    ''' </summary>
    Private dblCampo As Boolean

    Public Sub New()
        MyBase.New()

        ObjFoco = CStr(1)

        dblCampo = True

        'Chamada requerida pelo Windows Form Designer.
        InitializeComponent()

        'Adicione qualquer inicialização após a chamada InitializeComponent()
    End Sub

#Region " Detalhe do FRM "

#Region " Carregar FRM "

    ''' <summary>
    ''' Closes the form whenever LoadFRM returns False: a missing configuration, a lock the user
    ''' stops retrying, an exhausted block or an error.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not LoadFRM() Then
                CloseFRM()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A bare Exit Function below returns the function's default value, False, so those early exits
    ''' also count as a failed load.
    ''' </summary>
    Private Function LoadFRM() As Boolean
        Dim llOK As Boolean = False

        UsarCLS.RotinaErro = "LoadFRM"

        Try
            UsarCLS.FormularioProgramaErro = "Numeracao do BNF"
            UsarCLS.ExeProgramaErro = "Mister Chef.net"

            'POSICIONA OBJETOS NO FORMULARIO
            If Not PosicionaObjetos() Then
                CloseFRM()
                Exit Function
            End If
            'LIMPA OS CAMPOS
            CleanTxtTela()

            UsarCLS.CleanAtualTxtBNF()

            ' An end number of zero means the block was never configured, so loading stops and the
            ' Load handler closes the form.
            If CDbl2(UsarCLS.Config_Geral_Numero_Fim_BNF) = 0 Then
                MontaMsgBox("A numeração do bloco de notas ainda não foi configurada no sistema !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Queries this cash register's state, reading Retorno1 as the lock flag and Retorno2
            ' as the current number. The loop ends only when the number is not locked. A failed
            ' query, or any answer other than Yes to the retry prompt, ends loading with False.
            Do
                'BUSCA NUMERO BNF LIVRE PARA USAR NA NOTA ATUAL
                If Not UsarCLS.ProcuraCampoBD("Bloqueado", "Nº BNF Atual", UsarCLS.ConexaoDados, "Execute BNF_Captura_Proximo_Numero " & UsarCLS.CaixaNumero, False) Then
                    Return False
                End If
                If Not CBool2(UsarCLS.Retorno1) Then
                    Exit Do
                End If
                MontaMsgBox("A numeração atual do bloco de notas está sendo usada !", 2, UsarCLS.paf_nome)
                If CDbl(MontaMsgBox("Deseja tentar novamente ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome)) <> MsgBoxResult.Yes Then
                    Return False
                End If
            Loop


            ' The next number is the current one plus one and must not pass the configured end.
            ' With an end of 500, a current 499 gives 500 and is accepted. A current 500 gives
            ' 501, so the reservation is released and loading stops.
            If CDbl2(UsarCLS.Config_Geral_Numero_Fim_BNF) < CDbl2(CDbl2(UsarCLS.Retorno2) + 1) Then
                Call DesbloqueiaNumeroBNF(False)
                MontaMsgBox("Bloco de notas esgotado, configure a próxima numeração !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Series and subseries come straight from the general configuration, not from the
            ' procedure.
            txtNumeroBNF.Text = CStr(CDbl2(UsarCLS.Retorno2) + 1)
            txtSerie.Text = UsarCLS.Config_Geral_Serie_BNF
            txtSubserie.Text = UsarCLS.Config_Geral_Subserie_BNF

            llOK = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return llOK
    End Function

    Private Function PosicionaObjetos() As Boolean
        Dim llOK As Boolean = False

        UsarCLS.RotinaErro = "PosicionaObjetos"

        Try
            ' Touch mode makes the form 72 pixels taller, and only in that mode are the OK and
            ' exit picture buttons shown. The keyboard picture button stays hidden in both modes.
            If UsarCLS.UsandoTouch Then
                Me.Size = New Size(704, 272)
                PbTeclado_Touch.Visible = False
                PbOK_Touch.Visible = True
                PbFim_Touch.Visible = True
            Else
                Me.Size = New Size(704, 200)
                PbTeclado_Touch.Visible = False
                PbOK_Touch.Visible = False
                PbFim_Touch.Visible = False
            End If

            Me.StartPosition = FormStartPosition.CenterScreen
            llOK = True

        Catch ex As Exception

        End Try

        Return llOK
    End Function
#End Region

#Region " Limpar TextBox "

    Private Sub CleanTxtTela()
        Try
            txtNumeroBNF.Text = Nothing
            txtSerie.Text = Nothing
            txtSubserie.Text = Nothing
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " Verifica Campo Obrigatório "

    ''' <summary>
    ''' Checks the three fields in display order and stops at the first blank one, clearing it and
    ''' giving it focus, so each attempt shows at most one message.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean
        Dim llOK As Boolean = False

        UsarCLS.RotinaErro = "VerificaTxtObrigatorio"

        Try
            If txtNumeroBNF.Text = "" Then
                'PUXA MENSAGEM 
                MontaMsgBox("nº de ordem em branco !", 2, UsarCLS.paf_nome)

                'LIMPA TEXT E DÁ FOCO
                LimpaeFoco(txtNumeroBNF, False)

                Exit Function
            End If

            If txtSerie.Text = "" Then
                'PUXA MENSAGEM 
                MontaMsgBox("Série em branco !", 2, UsarCLS.paf_nome)

                'LIMPA TEXT E DÁ FOCO
                LimpaeFoco(txtSerie, False)

                Exit Function
            End If

            If txtSubserie.Text = "" Then
                'PUXA MENSAGEM 
                MontaMsgBox("Subsérie em branco !", 2, UsarCLS.paf_nome)

                'LIMPA TEXT E DÁ FOCO
                LimpaeFoco(txtSubserie, False)

                Exit Function
            End If

            llOK = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return llOK
    End Function

#End Region

#Region " Sair do Formulário "

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape closes without accepting, so the Closing handler still releases the reservation.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                CloseFRM()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " Manipulaçao de Objetos "

    ''' <summary>
    ''' Enter in the last field accepts the shown number as a normal note, not a skipped one.
    ''' </summary>
    Private Sub txtSubserie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubserie.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                Finaliza(False)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' plNota True means the current number is skipped (cancelled) and a new one reserved. False
    ''' means the shown number is accepted and the form closes.
    ''' </summary>
    Private Sub Finaliza(ByVal plNota As Boolean)

        Try
            If Not VerificaTxtObrigatorio() Then
                Exit Sub
            Else
                If plNota Then
                    If CDbl(MontaMsgBox("Cancelar o número da nota atual ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome)) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                ' Advances the number in the database, and the value left in Retorno1 is what gets
                ' stored as NumeroBNF. On failure nothing is stored and the form stays open.
                If UsarCLS.ProcuraCampos1("Nº BNF Atual", UsarCLS.ConexaoDados, "Execute BNF_Gera_Proximo_Numero", False) = False Then
                    MontaMsgBox("Erro ao gerar nº de ordem do bloco !", 2, UsarCLS.paf_nome)
                    Exit Sub
                End If

                ' Storing the values and clearing dblCampo before closing keeps the Closing
                ' handler from releasing the number just taken.
                If Not plNota Then
                    UsarCLS.NumeroBNF = UsarCLS.Retorno1

                    UsarCLS.SerieBNF = txtSerie.Text
                    UsarCLS.SubserieBNF = txtSubserie.Text

                    dblCampo = False
                End If

                If Not plNota Then
                    CloseFRM()
                    Exit Sub
                Else
                    ' For a skipped note, LoadFRM reserves and shows the following number. If
                    ' reloading fails the form closes, and dblCampo, still True, makes the close
                    ' release the reservation.
                    If LoadFRM() Then
                        MontaMsgBox("O número da nota atual foi cancelado, não esqueça de anotar a ocorrência no seu livro RUDFTO !", 1, UsarCLS.paf_nome)
                    Else
                        CloseFRM()
                        Exit Sub
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region " Manipular Teclado para TouchScreen "

    Private Function TecladoFRM(ByVal Objeto As Object) As Boolean
        Dim llOK As Boolean
        Return llOK
    End Function

    Private Sub PbTeclado_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbTeclado_Touch.Click

    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        Try
            Finaliza(False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtOrdem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumeroBNF.Click

    End Sub

    Private Sub txtSerie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSerie.Click

    End Sub

    Private Sub txtSubserie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubserie.Click

    End Sub

    ''' <summary>
    ''' Only in touch mode does this button skip the current note. It then sets ObjFoco to 3 and
    ''' passes the subseries box to TecladoFRM.
    ''' </summary>
    Private Sub pbPulaNota_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbPulaNota_Touch.Click
        Try
            If UsarCLS.UsandoTouch Then
                Finaliza(True)

                ObjFoco = CStr(3)
                TecladoFRM(txtSubserie)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Nota_Fiscal_Identificacao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If UsarCLS.UsandoTouch Then
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Fechamento do FRM "

    ''' <summary>
    ''' Runs on every close path: Escape, the exit buttons, a failed load, or a completed Finaliza.
    ''' Only the accepted-number path has cleared dblCampo, so every other path releases the
    ''' reserved number.
    ''' </summary>
    Private Sub FRM_Nota_Fiscal_Identificacao_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If dblCampo Then
                DesbloqueiaNumeroBNF(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Menu "

    Private Sub PbMenuOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOk.Click
        Try
            Finaliza(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the touch skip button, this menu entry works in either mode. Finaliza asks for
    ''' confirmation before cancelling the current number.
    ''' </summary>
    Private Sub PbMenuPulaNota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuPulaNota.Click
        Try
            Finaliza(True)
        Catch ex As Exception

        End Try
    End Sub

#End Region
#End Region

#End Region

End Class
