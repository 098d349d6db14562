''' <summary>
''' The G-ECF manager's main window, which takes what its module and forms leave to it: the
''' licence record decoded by Modulo.licenca, the ECF settings
''' read by retornoConfig, the start-up checks of FRM_Checagem_ECF (chacagem), then the queue of
''' [G-ECF Comandos] for this PC, whose sales GECF_BLL prints one at a time on the ECF and whose
''' other commands it carries out on that ECF as a till would (executaComando). Its menu
''' opens the settings behind the password (senha), opens the drawer (gaveta) and ends (finaliza).
''' </summary>
Public Class FRM_Principal

    Private gecf As BLL.GECF_BLL

    <STAThread()> Public Shared Sub Main()
        Application.Run(New FRM_Principal)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' A blank result or one starting with "Erro" stops start-up.
        Dim textoLicenca As String = ComSEG.VerificaSeguranca()
        If textoLicenca = "" Then
            MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical, "G-ECF")
            Application.Exit()
            End
        ElseIf Mid(textoLicenca, 1, 4) = "Erro" Then
            MsgBox(textoLicenca, MsgBoxStyle.Critical, "G-ECF")
            Application.Exit()
            End
        End If
        If Not licenca(textoLicenca, Me) Then
            End
        End If

        If Not ComCLS.ConfiguracaoMrCHEF(True, False) Then
            MsgBox("Ocorreu um erro ao carregar as configurações !", MsgBoxStyle.Critical, "G-ECF")
            End
        End If
        If Not retornoConfig() Then
            End
        End If
        If Not chacagem() Then
            End
        End If
        portaAberta = True
        Inicia()
    End Sub

    ''' <summary>
    ''' Starts taking the queue, after the checks have passed.
    ''' </summary>
    Public Sub Inicia()
        gecf = New BLL.GECF_BLL(ComCLS)
        lblStatus.Text = "ECF " & configModelo & " - aguardando comandos"
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Try
            ProcessaComandos()
        Finally
            Timer1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Prints the queued sales until GECF_BLL reports an empty queue ("Não possui mais impressão."),
    ''' then carries out the other commands queued for this PC, oldest first (executaComando), each
    ''' ended as a sale is, with the COO the ECF is at; any other failure is shown and logged, and
    ''' the command stays queued for the next tick.
    ''' </summary>
    Public Sub ProcessaComandos()
        Try
            Do
                gecf.ImprimirVenda()
                lblStatus.Text = "Último comando: " & Now.ToString()
            Loop
        Catch ex As Exception
            If ex.Message <> "Não possui mais impressão." Then
                lblStatus.Text = ex.Message
                ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                Exit Sub
            End If
        End Try
        Try
            Dim dal As New DAL.GECF_DAL(ComCLS)
            Dim comando As Model.GECFComandos = dal.GetComandoEcf()
            Do While comando IsNot Nothing
                ComECF.RetornoErro = ""
                If Not executaComando(comando, dal.GetVenda(comando.Nsu, CInt(Config.NumeroLojaIni)).Single()) Then
                    Throw New Exception("Comando " & comando.Funcao & " não executado pelo ECF. " & ComECF.RetornoErro)
                End If
                ComECF.ChecaCOOECF(configModelo, True, False, False)
                dal.ExcluirFilaGecf(comando.Nsu, configSerie, comando.Funcao, ComECF.RetornoTexto, Config.Config_Perifericos_Numero_ECF)
                lblStatus.Text = "Último comando: " & Now.ToString()
                comando = dal.GetComandoEcf()
            Loop
        Catch ex As Exception
            lblStatus.Text = ex.Message
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub mnuConfiguracao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfiguracao.Click
        Timer1.Enabled = False
        Try
            If senha() Then
                Dim frm As New FRM_Configuracao
                frm.ShowDialog()
                retornoConfig()
            End If
        Finally
            Timer1.Enabled = True
        End Try
    End Sub

    Private Sub mnuGaveta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGaveta.Click
        gaveta(configGaveta)
    End Sub

    Private Sub mnuSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSair.Click
        Me.Close()
    End Sub

    Private Sub FRM_Principal_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        If gecf IsNot Nothing Then gecf.Dispose()
        finaliza()
    End Sub

End Class
