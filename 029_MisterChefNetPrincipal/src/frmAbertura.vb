' Runs the startup screen. On load it reads the configuration and the licence string, checks the
' local database and starts a background thread that computes the MD5 data and writes the fiscal
' auxiliary files. Accepting the terms starts ComCls routines on background threads (some only
' when licensed), launches the PDV executable, fades the form out, waits for the MD5 thread to
' report or stop, and ends the process. Declining ends the process at once. Every thread is
' created through the reused TrdParalela field, so TrdMD5 keeps a separate reference to the MD5
' thread for that final wait.
Imports TalraRel
Imports ProcPAF
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados
Imports Util
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes

Public Class frmAbertura
    Private cMisterChefINI As New claMisterChefINI
    ''' <summary>
    ''' Shared helper instance, also handed to claProcessosPAF and btnMenuFiscal so they work
    ''' against the same object.
    ''' </summary>
    Private ComCls As New ClasseFuncoesGerais
    ''' <summary>
    ''' VerificaSeguranca on this object supplies the licence string that the Load handler checks.
    ''' </summary>
    Private UsarCPTO As New ClasseSegurancaInterna
    ''' <summary>
    ''' Reassigned for every thread this form starts, so it only refers to the most recent one.
    ''' </summary>
    Private TrdParalela As System.Threading.Thread
    ''' <summary>
    ''' Kept apart because IniciaSistema overwrites TrdParalela; chkAceito_CheckedChanged needs this
    ''' reference to wait for the MD5 thread.
    ''' </summary>
    Private TrdMD5 As System.Threading.Thread
    '@@@Proj0740
    '16-12-2014

    Private Sub MD5PAFECF()
        Try
            ' GeraMD5All assigns lblPathMD5.Text directly from the worker thread; with this check
            ' off, that assignment does not raise a cross-thread exception.
            CheckForIllegalCrossThreadCalls = False
            TrdParalela = New Threading.Thread(AddressOf GeraMD5All)
            TrdMD5 = TrdParalela
            ' A background thread does not keep the process alive, and the End statements stop it
            ' anyway, which is why the accept handler waits for it first.
            TrdParalela.IsBackground = True
            TrdParalela.Start()
        Catch ex As Exception
            'Proj0771
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Delegate Sub lblPathMD5Del(ByVal t As String)

    Public Sub lblPathMD5Valor(ByVal t As String)
        ' On the UI thread the label is set directly; from any other thread the method re-enters
        ' itself through Invoke so the assignment runs on the UI thread.
        If Not InvokeRequired Then
            lblPathMD5.Text = t
        Else
            Dim d As New lblPathMD5Del(AddressOf lblPathMD5Valor)
            Me.Invoke(d, t)
        End If
    End Sub

    '@@@Proj0862
    '@@@Proj0787
    '13/04/2015
    Private Sub GeraMD5All()
        Dim MD5ArqNew As String = String.Empty
        'Proj0799
        Dim DadosArqNew As String = String.Empty
        Dim ProcessosPAF As New ProcPAF.claProcessosPAF

        'Proj0798
        Dim MD5ECFSegNew As String = String.Empty

        Try
            ProcessosPAF.ComCLS = ComCls
            ' The three strings start empty; whatever this call leaves in them is what gets
            ' written below and shown in the label.
            ProcessosPAF.GeraMD5All(MD5ArqNew, DadosArqNew, MD5ECFSegNew)
            'Proj0799
            'Proj0798
            ComCls.GravaDadosArqAuxPAFECF(DadosArqNew)
            ComCls.GravaDadosPAFECF(MD5ECFSegNew)
            ' The "Lista" text is the signal that the wait loop in chkAceito_CheckedChanged looks
            ' for.
            lblPathMD5.Text = "Lista de arquivos e MD5: " & MD5ArqNew

            '@@@Proj0802
            '19/03/2021
            If (Not Config.Licenca_NFCe And Not Config.Licenca_SAT) = True Then
                'Proj0798
                AtualizaMD5EcfSeg(MD5ECFSegNew)
            End If

            ' By this point the ECF security file has been rewritten, but only if neither NFC-e
            ' nor SAT is licensed.
            Application.DoEvents()
        Catch ex As Exception
            'Proj0771
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub AtualizaMD5EcfSeg(ByVal MD5 As String)
        Dim LinhaSegRet As String

        Try
            ' Refreshes the ECF serial first, because Config.ConfigSerieECF is read on the next
            ' line.
            ClasseFuncoesGerais.CapturaSerieECF(True)
            LinhaSegRet = ComCls.GeraTextoECFSeguranca(Config.ConfigSerieECF, Config.ConfigGrandeECF, MD5)
            ' Failures are only logged and never shown, since this runs on the MD5 worker thread.
            ComCls.WriteFileIO(Config.arqECFseg, LinhaSegRet, True)
        Catch ex As Exception
            'Proj0788
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    '@@@MisterChef
    ''@@@Proj0845
    ''@@@Proj0782
    ''@@@Proj0835
    '31-03-2015
    Private Sub MisterChefNet_PDV()
        Try
            ' The fixed path is passed the "PDV" argument. If the launch fails, the error is
            ' logged and shown.
            Shell("C:\Ms\Misterchefnet\PDV\MisterChefNet.exe PDV", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' These parameterless wrappers each give Thread a start method for one ComCls routine.
    ''' </summary>
    Private Sub gerenciador()
        ComCls.rodandoGereciador()
    End Sub
    Private Sub horarioVerao()
        ComCls.rodandoHorarioVerao()
    End Sub

    Private Sub NFCe()
        ComCls.rodandoNFCe()
    End Sub

    Private Sub MonitoramentoEnvioNFCe()
        ComCls.rodandoMonitoramentoEnvioNFCe()
    End Sub

    Private Sub IntegracaoiRestaurante()
        ComCls.rodandoIntegracaoiRestaurante()
    End Sub

    Private Sub PedidosOnline()
        ComCls.rodandoPedidosOnline()
    End Sub
    '@@@Proj0802
    Private Sub IniciaSistema()
        Try
            ' DoEvents between thread starts lets the form keep processing messages while startup
            ' continues.
            Application.DoEvents()
            TrdParalela = New Threading.Thread(AddressOf gerenciador)
            TrdParalela.IsBackground = True
            TrdParalela.Start()

            Application.DoEvents()
            TrdParalela = New Threading.Thread(AddressOf horarioVerao)
            TrdParalela.IsBackground = True
            TrdParalela.Start()

            '@@@Proj0807
            If (Config.Licenca_NFCe) Then
                '@@@Proj0812
                Application.DoEvents()
                ' Both NFC-e threads start only under the NFC-e licence.
                TrdParalela = New Threading.Thread(AddressOf NFCe)
                TrdParalela.IsBackground = True
                TrdParalela.Start()

                Application.DoEvents()
                TrdParalela = New Threading.Thread(AddressOf MonitoramentoEnvioNFCe)
                TrdParalela.IsBackground = True
                TrdParalela.Start()
            End If

            'Proj0845
            If (Config.Licenca_iRestaurante) Then
                Application.DoEvents()
                TrdParalela = New Threading.Thread(AddressOf IntegracaoiRestaurante)
                TrdParalela.IsBackground = True
                TrdParalela.Start()
            End If

            'Proj0846
            If Config.Licenca_PedidoOnline Then
                Application.DoEvents()
                TrdParalela = New Threading.Thread(AddressOf PedidosOnline)
                TrdParalela.IsBackground = True
                TrdParalela.Start()
            End If

            ''@@@MisterChef
            ''@@@Proj0845
            'Proj0782            
            MisterChefNet_PDV()

            '@@@MisterChef
            ''@@@Proj0835            
            esmaecer()

        Catch ex As Exception
            ' Errors are shown but not logged, and any threads already started keep running.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub esmaecer()
        ' Opacity steps from 1.00 down to 0.01. For example, at x=1 the opacity is 0.01, then x
        ' drops to 0 and the loop exits, giving 100 passes with a pause of 20 per pass.
        Dim x As Double = 100

        Do
            Me.Opacity = x / 100
            Application.DoEvents()
            Formulario.dorme(20)
            x -= 1
        Loop Until x < 1
        Me.Hide()
    End Sub

    Public Function terminalServer(ByVal retorno As String) As Boolean
        Try
            ' Mid is 1-based, so this reads characters 1801 to 1810. A trimmed value of
            ' "0000000001" gives 1 and returns True; a zero value or an error leaves the default
            ' False.
            If Numero.c_double(Mid(retorno, 1801, 10).Trim) <> 0 Then
                terminalServer = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    Private Sub chkAceito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAceito.CheckedChanged
        ' Disabling both boxes stops this handler from running again and keeps the decline box
        ' from ending the process mid-start.
        chkAceito.Enabled = False
        chkNaoAceito.Enabled = False
        ' The PDV file is unlocked before the PDV executable is launched in IniciaSistema.
        File.destranca(App_Start.arquivoPDV)
        IniciaSistema()
        ' Wait here until the MD5 thread writes its "Lista de arquivos e MD5" text or stops. End would
        ' otherwise stop the process before the fiscal files are written.
        While InStr(lblPathMD5.Text, "Lista") = 0 AndAlso TrdMD5 IsNot Nothing AndAlso TrdMD5.IsAlive
            Application.DoEvents()
        End While
        End
    End Sub

    Private Sub chkNaoAceito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNaoAceito.CheckedChanged
        File.destranca(App_Start.arquivoPDV)
        End
    End Sub

    Private Sub lnkTermosUso_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTermosUso.LinkClicked
        If chkAceito.Checked = False Then
            System.Diagnostics.Process.Start("http://www.fornecedor.example/software/clientesoftware")
        End If
    End Sub

    Private Sub frmAbertura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '@@@Proj0740
        '16-12-2014 
        Try
            ' The configuration is created before anything reads Config values below.
            cMisterChefINI.CriaMisterConfig() '@@@Proj0840

            Dim retorno As String
            Dim FormSegurar As ClassesMisterChefNet.FTP

            retorno = UsarCPTO.VerificaSeguranca

            Call FuncoesDados.leSeguranca(retorno, Me)

            ComCls.ConfiguracaoMrCHEF(True, False)

            ' The label keeps this text until the MD5 thread replaces it with the "Lista" text.
            Me.lblPathMD5.Text = "Gerando MD5 dos arquivos do PAF-ECF..."
            Me.Visible = True
            chkAceito.Focus()

            Application.DoEvents()

            'Test local database connection
            If DBUtil.TestaConexaoLocal() = False Then
                End
            End If

            'Proj0802
            If Config.Licenca_NFCe Or Config.Licenca_SAT Then
                ' The fiscal menu button is hidden under either the NFC-e or the SAT licence.
                btnMenuFiscal.Visible = False
            End If

            '@@@Proj0862
            MD5PAFECF()

            ' The MD5 thread is already running when the licence checks run, so a failed check
            ' ends it too.
            If Trim(retorno) = "" Then
                MsgBox("Arquivo de licença não encontrado !", 16, "Licença")
                Shell("c:\ms\misterchefnet\Uteis\Autenticador.exe", AppWinStyle.NormalFocus)
                Application.Exit()
                End
            Else
                ' Compares the first four characters, so a licence string starting with "Erro" is
                ' shown as the message text itself.
                If Mid(retorno, 1, 4) = "Erro" Then
                    MsgBox(retorno, 16, "Licença")
                    Application.Exit()
                    End
                Else
                    'Proj0829
                    FormSegurar = New ClassesMisterChefNet.FTP
                    ' Reached only when the licence string is non-empty and does not start with
                    ' "Erro".
                    FormSegurar.ValidaFTP()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnMenuFiscal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFiscal.Click
        Try
            ' The button exposes its own ComCLS and ExibirItensECF properties. The form passes in
            ' the shared helper and turns the ECF items off before the button acts.
            btnMenuFiscal.ComCLS = ComCls
            btnMenuFiscal.ExibirItensECF = False
        Catch ex As Exception
            'Proj0771
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
End Class
