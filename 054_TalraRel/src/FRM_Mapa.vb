''' <summary>
''' A Windows form that shows a Google Maps search for a stored address in an embedded web browser.
''' On load it registers a skin assembly and then navigates the browser. Each repaint resizes the
''' panel and the browser to fit the form. Pressing Escape or clicking btnFim asks for confirmation
''' before disposing the form.
''' </summary>
Public Class FRM_Mapa
    Dim GravandoNovoArz As Boolean = False
    Public AgendaInicioArz As String
    Dim Row As Double
    Dim GUID As String

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Makes every resize repaint the form, so FRM_Mapa_Paint re-runs its layout as the window
        ' size changes.
        Me.ResizeRedraw = True

    End Sub
#End Region

    Private Sub FRM_Mapa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' If registering the skin throws, the empty Catch also skips PageLoadFRM, so no map
            ' loads and no message appears.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            PageLoadFRM()

        Catch ex As Exception
        End Try

    End Sub

    Private Function PageLoadFRM() As Boolean

        Dim FuncaoOK As Boolean = False

        Try

            ' The stored address is appended URL-encoded; Navigate returns before the page loads,
            ' so load errors are not caught here.
            AxWebBrowser1.Navigate("http://maps.google.com/maps?q=" & Uri.EscapeDataString(If(FuncoesDados.ArmazenaEnderecoMapa, "")))

            FuncaoOK = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return FuncaoOK

    End Function

    Private Sub FRM_Mapa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ' The form is disposed only when MontaMsgBox returns 6; any other result leaves it
            ' open.
            If FuncoesDados.MontaMsgBox("Deseja encerrar a tela ?", 4, "Master.net") = 6 Then
                Me.Dispose()
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbClassificacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter becomes a Tab that moves focus to the next control, and Handled stops
                ' Enter from being processed further.
                SendKeys.Send("{Tab}")
                e.Handled = True

                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Mapa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try

            ' Sizes come from the form's current size, for example an 800x600 form gives a 774x488
            ' panel.
            Me.panelDataGrid.Width = (Me.Width - 26)
            Me.panelDataGrid.Height = (Me.Height - 112)

            ' The browser follows GroupBox1 rather than the panel, for example a 500x300 group box
            ' gives a 475x260 browser.
            Me.AxWebBrowser1.Width = (Me.GroupBox1.Width - 25)
            Me.AxWebBrowser1.Height = (Me.GroupBox1.Height - 40)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
End Class
