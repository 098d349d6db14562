' Shows a map of a stored address in an embedded web browser and lets the user close the form
' after a confirmation. On load, the address held in FuncoesDados.ArmazenaEnderecoMapa is
' URL-encoded into a Google Maps query and navigated to, and any failure is shown in a message
' box. Escape and the end button both go through the same yes/no prompt before the form is
' disposed and closed. The panel and browser sizes are recomputed on every paint, which resizing
' triggers because the constructor sets ResizeRedraw.
Partial Public Class FRM_Mapa

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.ResizeRedraw = True

    End Sub

    Dim GravandoNovoArz As Boolean = False
    Public AgendaInicioArz As String
    Private Row As Double
    Private GUID As String
#Region "Métodos"

#Region "Formulário"

    Private Sub FRM_Mapa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            PageLoadFRM()

        Catch Excecao As Exception

        End Try
    End Sub
    'Carrega o mapa
    Private Function PageLoadFRM() As Boolean
        ' Becomes True only when Navigate returns without throwing.
        Dim StatusTratamento As Boolean = False

        Try
            ' A Nothing address becomes an empty query, and escaping keeps spaces and commas valid
            ' in the URL, for example "Rua A, 10" becomes "Rua%20A%2C%2010".
            AxWebBrowser1.Navigate("http://maps.google.com/maps?q=" + Uri.EscapeDataString(If(FuncoesDados.ArmazenaEnderecoMapa, "")))
            StatusTratamento = True
        Catch Excecao As Exception
            MessageBox.Show(Excecao.Message)
        End Try

        Return StatusTratamento
    End Function

    Private Sub FRM_Mapa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If

        Catch Excecao As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try

            ' Only a Yes answer closes the form; No leaves it open unchanged.
            If FuncoesDados.MontaMsgBox("Deseja encerrar a tela ?", MsgBoxStyle.YesNo, "Master.net") = MsgBoxResult.Yes Then

                Me.Dispose()
                Me.Close()

            End If

        Catch Excecao As Exception

        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButtonFim.Click
        Try

            CloseFRM()

        Catch Excecao As Exception

        End Try
    End Sub

    Private Sub cbClassificacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try

            ' Key code 13 is Enter; sending Tab moves focus to the next control.
            If e.KeyCode = 13 Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch Excecao As Exception

        End Try
    End Sub

#End Region

#End Region

    Private Sub FRM_Mapa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' With a window 800 wide and 600 high, the panel becomes 774 by 488, and the browser
            ' then fits inside the group box with fixed margins.
            panelDataGrid.Width = Width - 26
            panelDataGrid.Height = Height - 112
            AxWebBrowser1.Width = GroupBox1.Width - 25
            AxWebBrowser1.Height = GroupBox1.Height - 40
        Catch Excecao As Exception

        End Try
    End Sub
End Class
