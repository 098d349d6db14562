' Encrypts the typed series and computer numbers with the shared key Chave and writes the result
' to a .seg file named after both values; Escape closes the form.
Imports Util.FileIO


Public Class FrmGeraArquivoSeguranca

    Private Sub BtAutentica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAutentica.Click


        Dim SEG3 As String
        Dim ccSeg As New SegurancaMisterChef.ClasseCriptografia

        ' Series and computer are joined with no separator, so series 12 with computer 3 and
        ' series 1 with computer 23 encrypt the same text.
        SEG3 = ccSeg.Criptografa(txtSerie.Text + txtComputador.Text, True, Chave)
        Grava_Arquivo_Texto("C:\Ms\MisterChefNet\Seguranca" & txtSerie.Text & "PC" & txtComputador.Text & ".seg", SEG3)
        MsgBox("Arquivo Gerado: C:\Ms\MisterChefNet\Seguranca" & txtSerie.Text & "PC" & txtComputador.Text & ".seg", MsgBoxStyle.Information, "Gera arquivo de segurança")


    End Sub

    Private Sub FrmGeraArquivoSeguranca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub


    Private Sub FrmGeraArquivoSeguranca_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyValue = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub StiTabControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
End Class
