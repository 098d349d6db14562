''' <summary>
''' Collects the subject, an optional attachment path, a message template and a full-name or
''' first-name choice for a mass email. Load and the cancel-all button both run PageLoad, which
''' clears the fields and inserts a template containing [Nome Cliente]. Enviar accepts the text only
''' if that placeholder is present. It then copies the values into the shared Email* variables and
''' closes the form, so the caller reads them after the form closes.
''' </summary>
Public Class FRM_Mala_Direta_Email
    Inherits DevExpress.XtraEditors.XtraForm
    Public Passou As Boolean
#Region " Windows Form Designer generated code "

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FRM_Mala_Direta_Email_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' PageLoad returns False when its own Catch ran, so a failed setup closes the form
            ' instead of showing it half-filled.
            If (PageLoad()) = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
#End Region

    Private Function PageLoad() As Boolean
        Dim bRetorno As Boolean = False
        ' These are set before the Try, so they are already in place when the Catch below calls
        ' MontaMsgErro and MontaInsertErro.
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Envio de email"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"

            ' Limpar Objetos da Tela
            LimpaTxtTela()
            ' The template includes [Nome Cliente] because Enviar refuses any text without it.
            txtTexto.Text = "Parabéns [Nome Cliente] ! ....[Digitar o Texto Desejado]"

            bRetorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return bRetorno
    End Function
    Private Sub LimpaTxtTela()
        Try
            txtAssunto.Text = ""
            txtAnexo.Text = ""
            txtTexto.Text = ""

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            ' Fechar Form
            Dim ResultSim As Double

            ' Only a Yes answer closes the form; any other answer keeps it open and sends focus
            ' back to the message text.
            ResultSim = MontaMsgBox("Encerrar esta tela ?", MessageBoxButtons.YesNo, UsarCLS.paf_nome)
            If ResultSim = MsgBoxResult.Yes Then
                Me.Close()
            Else
                LimpaeFoco(txtTexto, False)
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbMenuAnexar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuAnexar.Click
        Try
            Dim Arquivo As String
            Arquivo = ProcuraArquivo("", "c:\Ms\MisterChefnet\", "")
            ' An empty result leaves any previously chosen attachment unchanged.
            If Arquivo <> "" Then
                txtAnexo.Text = Arquivo
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCanecelaAnexo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCanecelaAnexo.Click
        Try
            txtAnexo.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCancelaTudo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelaTudo.Click
        Try
            ' The result is ignored, so the form stays open even if the reset fails.
            PageLoad()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEnviar.Click
        Try
            Enviar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Enviar()
        Try

            Dim i As Integer
            ' InStr is 1-based and returns 0 only when the placeholder is missing, e.g. "Oi [Nome
            ' Cliente]" gives 4.
            i = InStr(txtTexto.Text, "[Nome Cliente]")
            If i = 0 Then
                MontaMsgBox("Altere o texto e inclua o campo [Nome Cliente], este é obrigatório!", 2, UsarCLS.paf_nome)
                txtTexto.Focus()
                Exit Sub
            End If
            ' The shared values are written only after validation passes, so closing the form any
            ' other way leaves them as they were.
            EmailAssunto = txtAssunto.Text
            EmailAnexo = txtAnexo.Text
            EmailTexto = txtTexto.Text

            If RdNomeCompleto.Checked = True Then
                EmailNomeCompleto = True
            Else
                EmailNomeCompleto = False
            End If

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' txtTexto is not handled here, so Enter there is left to the control's default behaviour.
    ''' </summary>
    Private Sub txtAssunto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAssunto.KeyDown, txtAnexo.KeyDown, RdNomeCompleto.KeyDown, RdPrimeiroNome.KeyDown
        Try
            ' entrada via Enter funciona como se fosse via Tab 
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RdNomeCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdNomeCompleto.CheckedChanged

    End Sub
End Class
