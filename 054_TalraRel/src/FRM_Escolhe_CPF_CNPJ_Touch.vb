' Collects a customer's CPF or CNPJ on a touch screen. Each button or menu item calls
' CPFCNPJFinaliza with "CPF" or "CNPJ", which opens the on-screen keyboard form modally and reads
' the typed value from ValorDigitadoTouch once it closes. The value is checked with ComCLS and
' then stored, punctuated, in ClienteEcfNfe.CPF. The form closes only after a valid entry, or on
' Escape or Fim.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Escolhe_CPF_CNPJ_Touch

    ''' <summary>
    ''' A single keyboard form is created with this form and reused for every prompt, so its
    ''' FrmTela, FrmOperacao and FrmTempo properties are set again before each ShowDialog.
    ''' </summary>
    Dim FRM1 As New Frm_Teclado_Touch

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Carrega as propriedades do lookandfeel skin*****************************************************
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' If PageLoadFRM fails, its error has already been shown and logged, so the form just
            ' closes before it appears; any other exception during load is ignored.
            If PageLoadFRM() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function PageLoadFRM() As Boolean

        PageLoadFRM = False
        Try

            ' The function returns True only if both assignments to ClasseFuncoesGerais complete
            ' without throwing.
            ClasseFuncoesGerais.FormularioProgramaErro = "CPF ou CNPJ Cliente"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            PageLoadFRM = True
        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub CloseFRM()
        Try

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Escape closes the form the same way as the Fim buttons, without storing a document.
            If e.KeyCode = Keys.Escape Then

                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        Try
            CloseFRM()


        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCPF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCPF_Touch.Click
        Try

            CPFCNPJFinaliza("CPF")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCNPJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCNPJ_Touch.Click
        Try

            CPFCNPJFinaliza("CNPJ")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after a valid document is stored and the form is closed. Empty input, an
    ''' invalid number or an exception return False and leave the form open, so the user can choose
    ''' again.
    ''' </summary>
    Private Function CPFCNPJFinaliza(ByVal Operacao As String) As Boolean

        CPFCNPJFinaliza = False
        Try
            Dim DocumentoValido As Boolean = False

            FRM1.FrmTela = Nothing
            FRM1.FrmOperacao = Operacao
            FRM1.FrmTempo = False
            ' ShowDialog blocks until the keyboard form closes; only then is ValorDigitadoTouch
            ' read.
            FRM1.ShowDialog()


            ' An empty value means nothing was typed, so nothing is validated or stored.
            If ValorDigitadoTouch <> "" Then


                If Operacao = "CPF" Then

                    DocumentoValido = ComCLS.ValidaCPF(ValorDigitadoTouch)

                Else

                    DocumentoValido = ComCLS.ValidaCNPJ(ValorDigitadoTouch)

                End If

                If DocumentoValido = False Then

                    If Operacao = "CPF" Then

                        MontaMsgBox("CPF inválido !", 2, Config.paf_nome)
                        Exit Function

                    Else

                        MsgBox("CNPJ inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function

                    End If

                End If

                If Operacao = "CPF" Then

                    ' Expects 11 digits, for example 12345678901 becomes 123.456.789-01.
                    ClienteEcfNfe.CPF = Mid(ValorDigitadoTouch, 1, 3) + "." + Mid(ValorDigitadoTouch, 4, 3) + "." + Mid(ValorDigitadoTouch, 7, 3) + "-" + Mid(ValorDigitadoTouch, 10, 2)

                    CloseFRM()

                Else

                    ' Expects 14 digits, for example 12345678000195 becomes 12.345.678/0001-95. A
                    ' CNPJ is stored in the same CPF property as a CPF.
                    ClienteEcfNfe.CPF = Mid(ValorDigitadoTouch, 1, 2) + "." + Mid(ValorDigitadoTouch, 3, 3) + "." + Mid(ValorDigitadoTouch, 6, 3) + "/" + Mid(ValorDigitadoTouch, 9, 4) + "-" + Mid(ValorDigitadoTouch, 13, 2)

                    CloseFRM()

                End If

            Else

                Return False
            End If

            CPFCNPJFinaliza = True
        Catch ex As Exception

            ' Any exception is shown to the user, and the result stays False.
            MsgBox(ex.Message)

        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu items repeat the touch buttons and go through the same CPFCNPJFinaliza path.
    ''' </summary>
    Private Sub btnMenuCPF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCPF.ItemClick
        Try

            CPFCNPJFinaliza("CPF")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCNPJ_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCNPJ.ItemClick
        Try

            CPFCNPJFinaliza("CNPJ")

        Catch ex As Exception

        End Try
    End Sub

End Class
