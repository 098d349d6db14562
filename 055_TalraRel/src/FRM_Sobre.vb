Public Class FRM_Sobre
    Inherits System.Windows.Forms.Form

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Label1.Location = New Point(16, 168)
        Label4.Location = New Point(16, 260)
        lblLicenciado.Location = New Point(16, 276)
        lblCopyright.Location = New Point(16, 216)
        lblVersao.Location = New Point(16, 192)

        Label6.Visible = False

        PictureBox3.Visible = True
        PictureBox2.Visible = False
        PictureBox1.Visible = False

    End Sub

#Region "Funcoes"

    Private Sub FRM_Sobre_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadFRM()
        Try

            ' A Beta value of zero gives only version and release, such as "Versão 03.07" for 3
            ' and 7. Any other value appends " Beta 02" or similar. Each number is padded to two
            ' digits.
            If CDbl2(UsarCLS.ConfigBeta) = 0 Then
                lblVersao.Text = "Versão " & CDbl2(UsarCLS.ConfigVersao).ToString("00") & "." & CDbl2(UsarCLS.ConfigRelease).ToString("00")
            Else
                lblVersao.Text = "Versão " & CDbl2(UsarCLS.ConfigVersao).ToString("00") & "." & CDbl2(UsarCLS.ConfigRelease).ToString("00") & " Beta " & CDbl2(UsarCLS.ConfigBeta).ToString("00")
            End If

            lblCopyright.Text = "Copyright © " & CStr(Year(Now)) & " Sellerio Sistemas de Automação LTDA. Todos os direitos reservados."

            ' A blank or whitespace-only ECF serial shows just the CNPJ at height 424. Otherwise
            ' the form grows to 432 and the serial follows twelve spaces.
            If Trim(UsarCLS.Config_Perifericos_Serie_ECF) = "" Then
                Me.Height = 424
                Me.lblLicenciado.Text = "CNPJ: " & UsarCLS.ConfigCNPJ

            Else
                Me.Height = 432
                Me.lblLicenciado.Text = "CNPJ: " & UsarCLS.ConfigCNPJ & Space(12) & "ECF: " & UsarCLS.Config_Perifericos_Serie_ECF

            End If

        Catch ex As Exception
            ' LoadFRM reports its own errors here, so the Load handler's catch seldom runs.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FRM_Sobre_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try


            If e.KeyCode = Keys.Escape Then
                Me.Close()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonFim_Click(sender As Object, e As EventArgs) Handles PowerButtonFim.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
