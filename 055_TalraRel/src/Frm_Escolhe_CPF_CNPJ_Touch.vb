' Lets the user choose CPF or CNPJ, collects the digits through a touch keyboard dialog, validates
' them and stores the masked result in CPFClienteECF before closing. Both buttons go through
' CPFCNPJFinaliza, which sets up the keyboard form held in FRM1, shows it modally and then reads
' ValorDigitadoTouch once it returns. Loading only records error-context names on UsarCLS, and
' every close path goes through CloseFRM.
Imports ClassesSelleRioNet.Base_de_Dados.Executa
Public Class FRM_Escolhe_CPF_CNPJ_Touch
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' A single keyboard form per instance, reused on every button press, so its properties are
    ''' reassigned before each ShowDialog.
    ''' </summary>
    Dim FRM1 As New Frm_Teclado_Touch

#Region "Form Load"
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If (Not (PageLoadFRM())) Then

                Me.Close()
                Return
            End If

        Catch Ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the error-context assignments finish; on an exception the result
    ''' keeps its default False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean

        UsarCLS.RotinaErro = "PageLoad1"

        Try

            UsarCLS.FormularioProgramaErro = "CPF ou CNPJ Cliente"
            UsarCLS.ExeProgramaErro = "TalraRel"

            PageLoadFRM = True

        Catch Ex As Exception

            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)

            Exit Function

        End Try

    End Function

#End Region

#Region "Fechar a Tela"

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try

            CloseFRM()

        Catch Ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try

            Me.Close()

        Catch Ex As Exception

        End Try
    End Sub

    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then

                CloseFRM()

                e.Handled = False

                Exit Sub
            End If

        Catch Ex As Exception

        End Try
    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            CloseFRM()
        Catch Ex As Exception

        End Try
    End Sub

#End Region

#Region "Escolhe CPF ou CNPJ"

    Private Sub btCPF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCPF.Click
        Try
            CPFCNPJFinaliza("CPF")
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub btCNPJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCNPJ.Click
        Try
            CPFCNPJFinaliza("CNPJ")
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after a valid value was masked and the form closed; an empty entry or a
    ''' failed validation returns False and leaves this form open for another try.
    ''' </summary>
    Private Function CPFCNPJFinaliza(ByVal Operacao As String) As Boolean
        CPFCNPJFinaliza = False

        Try

            FRM1.FrmTela = Nothing
            FRM1.FrmOperacao = Operacao
            FRM1.FrmTempo = False
            FRM1.ShowDialog()

            If ValorDigitadoTouch <> "" Then

                ' Any operation other than "CPF" takes the CNPJ branch; a CPF is masked as 3.3.3-2
                ' digits, so 12345678901 becomes 123.456.789-01.
                If Operacao = "CPF" Then

                    'Verifica se CPF Válido
                    If UsarCLS.ValidaCPF(ValorDigitadoTouch) = False Then

                        MontaMsgBox("CPF inválido !", 2, UsarCLS.paf_nome)

                        Exit Function

                    End If
                    'Mascara de CPF
                    CPFClienteECF = Mid(ValorDigitadoTouch, 1, 3) & "." & Mid(ValorDigitadoTouch, 4, 3) & "." & Mid(ValorDigitadoTouch, 7, 3) & "-" & Mid(ValorDigitadoTouch, 10, 2)
                    CloseFRM()
                Else

                    ' A CNPJ is masked as 2.3.3/4-2 digits, so 12345678000195 becomes
                    ' 12.345.678/0001-95.
                    If UsarCLS.ValidaCNPJ(ValorDigitadoTouch) = False Then

                        MsgBox("CNPJ inválido !", 48, UsarCLS.paf_nome)

                        Exit Function

                    End If

                    'Mascara de CNPJ
                    CPFClienteECF = Mid(ValorDigitadoTouch, 1, 2) & "." & Mid(ValorDigitadoTouch, 3, 3) & "." & Mid(ValorDigitadoTouch, 6, 3) & "/" & Mid(ValorDigitadoTouch, 9, 4) & "-" & Mid(ValorDigitadoTouch, 13, 2)

                    CloseFRM()
                End If

            Else

                CPFCNPJFinaliza = False
                Exit Function

            End If

            CPFCNPJFinaliza = True

        Catch Ex As Exception
            ' Any error is shown to the user and the function returns False.
            MsgBox(Ex.Message)
        End Try
    End Function

#End Region

End Class
