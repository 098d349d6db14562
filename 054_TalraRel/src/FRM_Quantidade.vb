' A dialog that collects a quantity for one item and caps it at the amount it was opened with.
' Before showing it, Quantidade and ItemNome are set; on load Quantidade is copied into
' _quantidade as the ceiling, the name is shown and the text box is prefilled. Confirming writes
' the parsed value back to Quantidade, and cancelling sets it to 0, so Quantidade holds the result
' once the form closes.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Quantidade

    Public Quantidade As Double
    Public ItemNome As String
    ''' <summary>
    ''' Upper limit captured at load; stays fixed while Quantidade is overwritten by each confirm
    ''' attempt.
    ''' </summary>
    Private _quantidade As Double

#Region "PageLoad"
    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Any exception in PageLoad, such as ItemNome being Nothing, makes it return False, so
            ' the form closes right after loading.
            If (Me.PageLoad() = False) Then
                Me.CloseFRM()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean

        Dim bRetorno As Boolean = False

        Try

            _quantidade = Quantidade
            ' Right-aligns the name in 28 characters: "Suco" becomes 24 spaces plus "Suco". Longer
            ' names pass PadLeft unchanged and are cut to their first 28 characters below.
            ItemNome = ItemNome.PadLeft(28, " "c)
            Me.lblItem.Text = IIf(ItemNome.Length > 28, ItemNome.Substring(0, 28), ItemNome)

            LimpaeFoco(Me.txtQtd, True)

            Me.txtQtd.Text = Quantidade

            bRetorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try

        Return bRetorno

    End Function
#End Region

#Region "Eventos"
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.CloseFRM()
    End Sub

    Private Sub txtQtd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter runs the same validation as the OK button.
            Me.btnOk_Touch_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Procedimentos"
    Private Sub CloseFRM()
        Me.Close()
    End Sub
#End Region

    Private Sub FRM_Quantidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.btnFim_Touch_Click(sender, e)
        End If
    End Sub

    Private Sub txtQtd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQtd.Click
        Try
            If ComCLS.UsandoTouch = True Then
                FrmTeclado(txtQtd)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Function FrmTeclado(ByVal Objeto As Object) As Boolean

        Dim bRetorno As Boolean = False
        Try

            ' If the touch keyboard returns False, the text box keeps its previous text.
            If TelaTecladoInputPadrao("Quantidade", "Valor", False) = False Then
                bRetorno = False
                Exit Function
            End If

            Objeto.Text = VariavelInputPadrao
            bRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return bRetorno

    End Function

#Region "Button"

    Private Sub btnOk_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk_Touch.Click

        Dim valor As Double
        ' Parsing follows the current culture's number format.
        If Not Double.TryParse(Me.txtQtd.Text, valor) Then
            MessageBox.Show("Informar a quantidade desperdiçada! " & Environment.NewLine & "Refaça a operação!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            Quantidade = valor
        End If

        ' Equal values are accepted: with a ceiling of 3, entering 3 closes the form, while 3.5
        ' warns and keeps it open.
        If _quantidade < Quantidade Then
            MessageBox.Show("Quantidade informada é maior que a quantidade vendida! " & Environment.NewLine & "Refaça a operação!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Me.CloseFRM()
        End If

    End Sub
    Private Sub btnFim_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        ' Zero is the value left behind when the dialog is cancelled.
        Quantidade = 0
        Me.CloseFRM()
    End Sub
#End Region

End Class
