' Checks the licence and a single-instance lock when the form is built, then on load reads the
' configuration and sends the configured fiscal printer model to a model-specific screen. Loading
' and the model buttons both go through EscolheModeloECF. Its Escolheu flag decides whether a
' button choice is written into the shared Configuracoes.Config, and whether the form comes back
' afterwards or is closed. Several model aliases are folded into one model string before routing.
Imports ClassesSelleRioNet

Public Class FRM_Principal

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Dim Licenca As String
        Dim _ClasseSegurancaInterna As ClassesSelleRioNet.ClasseSegurancaInterna

        '================Verifica Licença=================
        _ClasseSegurancaInterna = New ClassesSelleRioNet.ClasseSegurancaInterna
        ' The result is read in three ways: an empty string means no licence file, text starting
        ' with "Erro" is a message shown as it stands, and anything else is passed to
        ' AtribuiLicenca.
        Licenca = _ClasseSegurancaInterna.VerificaSeguranca()

        ' End stops the process at once, so a failed check never reaches the instance lock or the
        ' Load event.
        If Licenca = "" Then
            ComCLS.MontaMsgBox("Arquivo de licença não encontrado !", CStr(3), "Licença")
            Application.Exit()
            End
        End If

        ' Mid(Licenca, 1, 4) takes the first four characters, so any text beginning with "Erro"
        ' counts as a failure.
        If (Mid(Licenca, 1, 4) = "Erro") Then
            MsgBox(Licenca, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Licença")
            Application.Exit()
            End
        End If

        ' AtribuiLicenca also receives this form. A False result ends the process here without
        ' showing another message.
        If Not AtribuiLicenca(Licenca, Me) Then
            End
        End If
        '=================================================

        'vVerifica se já existe uma instância deste software rodando
        Dim mPath As String = "c:\ms\sellerionet\Cotepe.txt"
        Dim mFileHandle As Integer = 0
        ' If tranca reports False for the lock file, another copy is treated as already running
        ' and this one ends.
        If Not Util.File.tranca(mPath, mFileHandle) Then
            MsgBox("Outra instância do aplicativo [Cotepe] está em execução !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Configuracoes.Config.paf_nome)
            End
        End If
    End Sub

    Private Sub FRM_Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The Boolean result is not used here. Failures inside PageLoadFRM are logged there.
            PageLoadFRM()

        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean
        Dim bReturn As Boolean = False
        Try
            ' Configuration is loaded before the model is read. If loading fails, the method
            ' returns False and nothing is routed.
            If Not ComCLS.ConfiguracaoMrCHEF(True, False) Then
                ComCLS.MontaMsgBox("Erro ao carregar as configurações !", CStr(3), Configuracoes.Config.paf_nome)
                Return bReturn
            End If

            ' Escolheu is False, so the stored model is not overwritten. Aliases are folded, for
            ' example "DARUMA 345" becomes "DARUMA 600" and "BEMATECH MP25" becomes "BEMATECH
            ' MP2000". A model that matches no case calls nothing, and the form stays open for a
            ' manual choice.
            Select Case Configuracoes.Config.Config_Perifericos_Modelo_ECF
                Case "AFRAC" : EscolheModeloECF("AFRAC", False)
                Case "DARUMA 345", "DARUMA 600", "DARUMA318" : EscolheModeloECF("DARUMA 600", False)
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH RESTAURANTE" : EscolheModeloECF("BEMATECH MP2000", False)
                Case "EPSON" : EscolheModeloECF("EPSON", False)
                Case "SWEDA MFD" : EscolheModeloECF("SWEDA MFD", False)
                Case "ZPM" : EscolheModeloECF("ZPM", False)
                Case "ELGIN LOGGER" : EscolheModeloECF("ELGIN LOGGER", False)
            End Select

            bReturn = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return bReturn
    End Function

    Private Sub btnAfrac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAfrac.Click
        Try
            ' Each button passes True, so the chosen model is saved into the configuration and the
            ' form reappears after the model screen or message.
            EscolheModeloECF("AFRAC", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnBematech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBematech.Click
        Try
            EscolheModeloECF("BEMATECH MP2000", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDaruma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaruma.Click
        Try
            EscolheModeloECF("DARUMA 600", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnElgin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElgin.Click
        Try
            EscolheModeloECF("ELGIN LOGGER", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEpson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEpson.Click
        Try
            EscolheModeloECF("EPSON", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSweda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSweda.Click
        Try
            EscolheModeloECF("SWEDA MFD", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnZPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZPM.Click
        Try
            EscolheModeloECF("ZPM", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Function EscolheModeloECF(ByVal ModeloECF As String, ByVal Escolheu As Boolean) As Boolean
        Dim bReturn As Boolean = False
        Try

            ' The configuration changes only on a manual pick, never on the load path.
            If Escolheu Then Configuracoes.Config.Config_Perifericos_Modelo_ECF = ModeloECF

            'vai testar o modelo aqui
            Select Case ModeloECF

                ' Each listed case hides the form first, so the model screen or notice is the only
                ' window left on screen.
                Case "AFRAC"
                    'sumi com o form principal
                    Me.Hide()
                    ComCLS.MontaMsgBox("Esta função ainda não está disponível para impressora AFRAC !", CStr(2), "Cotep")

                Case "DARUMA 345", "DARUMA 600", "DARUMA318"
                    'sumi com o form principal
                    Me.Hide()
                    CotepTelaDaruma()

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH RESTAURANTE"
                    'sumi com o form principal
                    Me.Hide()
                    CotepTelaBematech()

                Case "EPSON"
                    'sumi com o form principal
                    Me.Hide()
                    CotepTelaEpson()

                Case "SWEDA MFD"
                    'sumi com o form principal
                    Me.Hide()
                    ComCLS.MontaMsgBox("Esta função ainda não está disponível para impressora SWEDA !", CStr(2), "Cotep")

                Case "ZPM"
                    'sumi com o form principal
                    Me.Hide()
                    ComCLS.MontaMsgBox("Esta função ainda não está disponível para impressora ZPM !", CStr(2), "Cotep")

                Case "ELGIN LOGGER"
                    'sumi com o form principal
                    Me.Hide()
                    ComCLS.MontaMsgBox("Esta função ainda não está disponível para impressora ELGIN !", CStr(2), "Cotep")

            End Select

            ' On the load path (Escolheu False) the form closes once the model handling returns.
            ' On the button path it is shown again for another choice.
            If Escolheu Then
                Me.Show()
            Else
                Me.Close()
            End If

            bReturn = True
        Catch ex As Exception
            ' An error is logged and the method returns False, so the Show or Close step is
            ' skipped.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return bReturn
    End Function

    Private Sub FRM_Principal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape closes the form, the same as btnSair.
            If e.KeyCode = Keys.Escape Then
                Close()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub

End Class
