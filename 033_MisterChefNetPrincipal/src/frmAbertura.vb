''' <summary>
''' Startup form that runs a licence check and then starts the main program. On load it writes the
''' configuration, reads a licence string, tests the local connection, and starts a background
''' thread that hashes files and shows the file list in lblPathMD5. It ends the process if the
''' licence string is empty or begins with "Erro". When terminalServer is False, it also ends the
''' process if it cannot lock one file or finds another file already locked. Ticking chkAceito runs
''' IniciaSistema, and ticking chkNaoAceito ends the process at once.
''' </summary>
Public Class frmAbertura
    ''' <summary>
    ''' Chooses which executable misterChef launches; getPed returns it.
    ''' </summary>
    Dim ped As Boolean = False
    Dim cMisterChefINI As New ClassesMisterChefNet.claMisterChefINI
    Dim ComCls As New ClassesMisterChefNet.ClasseFuncoesGerais
    Dim UsarCPTO As New ClassesMisterChefNet.ClasseSegurancaInterna
    Dim Trd1 As System.Threading.Thread
    Dim Trd2 As System.Threading.Thread

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub MD5PAFECF()
        Try
            Trd1 = New System.Threading.Thread(AddressOf GeraMD5All)
            Trd1.IsBackground = True
            Trd1.Start()
            chkAceito.Focus()
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on Trd1, off the UI thread. Failures are only logged, with no message box.
    ''' </summary>
    Private Sub GeraMD5All()
        Dim cProc As New ProcPAF.claProcessosPAF
        Dim Resumo, Detalhado As String
        Try
            cProc.ComCLS = ComCls
            cProc.GeraMD5All(Detalhado, Resumo)
            ComCls.GravaDadosArqAuxPAFECF(Resumo)
            ComCls.GravaDadosPAFECF(Resumo)
            ' Invoke runs the label update on the UI thread, since a control must not be changed
            ' from Trd1 directly.
            Me.Invoke(New Action(Of String)(AddressOf AtualizaLblPathMD5), "Lista de arquivos e MD5: " & Detalhado)
            Application.DoEvents()
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub AtualizaLblPathMD5(ByVal texto As String)
        Me.lblPathMD5.Text = texto
    End Sub

    Public Function getPed() As Boolean
        Return ped
    End Function
    ''' <summary>
    ''' Shell starts the chosen executable with the argument MENU and does not wait for it.
    ''' </summary>
    Private Sub misterChef()
        If getPed() Then
            Shell("C:\Ms\MisterChefNet\MisterChefNet_PED.exe MENU", AppWinStyle.NormalFocus)
        Else
            Shell("C:\Ms\MisterChefNet\MisterChefNet.exe MENU", AppWinStyle.NormalFocus)
        End If
    End Sub
    Private Sub gerenciador()
        ComCls.rodandoGereciador()
    End Sub
    ''' <summary>
    ''' If the menu file is missing, it is created with the current time. Then gerenciador starts on
    ''' Trd2, the main program is launched, Trd2 is stopped, the form fades out and End stops the
    ''' process.
    ''' </summary>
    Private Sub IniciaSistema()
        Try
            If Not Util.File.existe(ComCls.arqMenu) Then
                Util.File.grava(ComCls.arqMenu, Now)
            End If
            Application.DoEvents()
            Trd2 = New System.Threading.Thread(AddressOf gerenciador)
            Trd2.IsBackground = True
            Trd2.Start()
            misterChef()
            Trd2.Abort()
            esmaecer()
            End
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opacity drops by 0.01 every 20 ms, from 1.00 to 0.01: 100 steps, about two seconds plus
    ''' painting time. DoEvents lets each step show.
    ''' </summary>
    Private Sub esmaecer()
        Dim op As Double = 100
        While (op > 0)
            Me.Opacity = CDbl(op / 100)
            Application.DoEvents()
            Util.Formulario.dorme(20)
            op -= 1
        End While
    End Sub
    ''' <summary>
    ''' Reads the 10 characters starting at position 1801 of the licence string. A nonzero number
    ''' there returns True; any other result leaves the default False.
    ''' </summary>
    Public Function terminalServer(ByVal retorno As String) As Boolean
        Try
            If Util.Numero.c_double(Mid(retorno, 1801, 10).Trim) <> 0 Then
                terminalServer = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Both boxes are disabled first, so a second click cannot start the system twice.
    ''' </summary>
    Private Sub chkAceito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAceito.CheckedChanged
        chkAceito.Enabled = False
        chkNaoAceito.Enabled = False
        IniciaSistema()
    End Sub

    Private Sub chkNaoAceito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNaoAceito.CheckedChanged
        End
    End Sub

    Private Sub lnkTermosUso_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTermosUso.LinkClicked
        If Me.chkAceito.Checked = False Then
            System.Diagnostics.Process.Start("http://www.pririro.com.br/software/clientesoftware")
        End If
    End Sub


    Private Sub frmAbertura_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            cMisterChefINI.CriaMisterConfig()
            Dim retorno As String = UsarCPTO.VerificaSeguranca
            Me.lblPathMD5.Text = "Gerando MD5 dos arquivos do PAF-ECF..."
            Me.Visible = True
            Application.DoEvents()


            ' Ends the process before hashing starts if the local connection test fails.
            If Not ComCls.TestaConexaoLocal() Then : End : End If


            ' Starts before the licence checks. Because Trd1 is a background thread, exiting below
            ' does not wait for it.
            MD5PAFECF()

            If Trim(retorno) = "" Then
                MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Licença")
                ' The third argument, False, launches arqAUT without waiting, so this process
                ' exits right away.
                Shell(ComCls.arqAUT, AppWinStyle.NormalFocus, False)
                Application.Exit()
                End
            ElseIf Mid(retorno, 1, 4) = "Erro" Then
                MsgBox(retorno, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Licença")
                Application.Exit()
                End
            End If

            If Not terminalServer(retorno) Then

                Dim mOrigem As String = "c:\ms\misterchefnet\Principal.txt"
                Dim control As Integer = 0
                ' tranca must succeed on Principal.txt, or the process ends.
                If Not Util.File.tranca(mOrigem, control) Then
                    End
                End If
                If Util.File.trancado("c:\ms\misterchefnet\MisterChefNet.txt") Then End
            End If
            Dim ate As New ClassesMisterChefNet.FTP
            ate.ValidaFTP()
        Catch ex As Exception
        End Try
    End Sub

End Class
