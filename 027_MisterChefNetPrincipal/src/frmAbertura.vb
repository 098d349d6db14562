' Startup form that checks the license when it is built, waits for the user to accept or refuse
' the terms, then starts the main program and a second routine on background threads. Accepting
' enables Timer1. Its tick creates the ComCls.arqMenu file, starts both threads, and blocks in
' espera while that file exists, handling events between sleeps. Refusing also goes through
' Timer1, which closes the application. The ComCls and UsarCPTO fields are created before the
' constructor body runs, so the license check can use them.
Imports System.IO
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Public Class frmAbertura

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ComCls.temMisterConfig()

        ' An empty result shows the license message and runs ComCls.arqAUT, and a result starting
        ' with "Erro" is shown as it is. Both then exit. Any other result is accepted, and the
        ' file checks below run only when terminalServer returns False.
        Dim retorno As String = UsarCPTO.VerificaSeguranca
        If Trim(retorno) = "" Then
            MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical, "Licença")
            Shell(ComCls.arqAUT, AppWinStyle.NormalFocus)
            Application.Exit()
            End
        ElseIf Mid(retorno, 1, 4) = "Erro" Then
            MsgBox(retorno, MsgBoxStyle.Critical, "Licença")
            Application.Exit()
            End
        ElseIf Not terminalServer(retorno) Then
            ' End stops the process at once when tranca returns False or when trancado reports
            ' MisterChefNet.txt, so the form is never shown.
            If Not Util.File.tranca("c:\ms\misterchefnet\Principal.txt") Then
                End
            End If
            If Util.File.trancado("c:\ms\misterchefnet\MisterChefNet.txt") Then
                End
            End If
        End If

    End Sub

    ''' <summary>
    ''' ped starts as True and nothing in this class changes it, so misterChef takes the PED branch.
    ''' </summary>
    Private ped As Boolean = True
    Dim ComCls As New ClasseFuncoesGerais
    Dim UsarCPTO As New ClasseSegurancaInterna

    Private Sub frmAbertura_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCls.fileMD5()
    End Sub

    Public Function getPed() As Boolean
        Return ped
    End Function
    Private Sub misterChef()
        If getPed() = True Then
            'Executa MisterChef_PED
            Shell("C:\Ms\MisterChefNet\MisterChefNet_PED.exe", AppWinStyle.NormalFocus)
        Else
            'Executa MisterChef
            Shell("C:\Ms\MisterChefNet\MisterChefNet.exe", AppWinStyle.NormalFocus)
        End If
    End Sub
    Private Sub gerenciador()
        ComCls.rodandoGereciador()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Disabling the timer first makes each enable give exactly one tick. chkNaoAceito is
            ' checked before chkAceito, so a refusal wins.
            Timer1.Enabled = False
            If chkNaoAceito.Checked Then
                Me.Close()
                Application.Exit()
                Exit Sub
            End If
            If Not chkAceito.Checked Then
                Exit Sub
            End If
            ' The file is written only if it is missing, and espera keeps waiting for as long as
            ' it exists.
            If Not Util.File.existe(ComCls.arqMenu) Then
                Util.File.grava(ComCls.arqMenu, Now)
            End If

            Util.Formulario.evento()

            Dim cont As Int32 = 0

            Trd2 = New System.Threading.Thread(AddressOf gerenciador)
            Trd2.IsBackground = True
            Trd2.Start()

            Trd1 = New System.Threading.Thread(AddressOf misterChef)
            Trd1.IsBackground = True
            Trd1.Start()

            espera()

            ' The threads are aborted once espera returns, either because arqMenu was removed or
            ' because the trancado check let the loop end.
            Trd1.Abort()
            Trd2.Abort()
            Me.Close()
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Dim Trd1 As System.Threading.Thread
    Dim Trd2 As System.Threading.Thread
    Private Sub espera()
        Try
            Dim i As Int32 = 0
            Dim t As String
            ' Tempo defaults to "100". A non-numeric value makes CInt throw, and the empty Catch
            ' then returns at once.
            t = Util.ConfigFile.Ler("Principal", "Tempo", "100", Util.ConfigFile.file)
            While (File.Exists(ComCls.arqMenu))
                Util.Formulario.dorme(CInt(t))
                Util.Formulario.evento()
                i = i + 1
                ' The trancado check starts on the 600th pass, for example after 600 calls of
                ' dorme(100) with the default value. Until then only the removal of the file ends
                ' the loop.
                If i >= 600 Then
                    If Not Util.File.trancado("c:\ms\misterchefnet\MisterChefNet.txt") Then
                        Exit Sub
                    End If
                End If
            End While
        Catch ex As Exception

        End Try
    End Sub

    Public Function terminalServer(ByVal retorno As String) As Boolean
        Try
            ' A nonzero number in the 10 characters starting at position 1801 gives True.
            ' Otherwise the function returns its default False, and it also returns False after a
            ' conversion error has been shown.
            If Util.Numero.c_double(Mid(retorno, 1801, 10).Trim()) <> 0 Then
                terminalServer = True
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmAbertura)
    End Sub

    Private Sub chkAceito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAceito.CheckedChanged
        ' Both boxes are disabled so the choice cannot change while the timer runs.
        chkAceito.Enabled = False
        chkNaoAceito.Enabled = False
        lblAguarde.Visible = True
        pbxAguarde.Visible = True
        Timer1.Enabled = True
    End Sub

    Private Sub chkNaoAceito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNaoAceito.CheckedChanged
        MsgBox("O aplicativo será encerrado!", MsgBoxStyle.Exclamation, ComCls.paf_nome)
        Util.Formulario.evento()
        Timer1.Enabled = True
    End Sub

    Private Sub lnkTermosUso_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTermosUso.LinkClicked
        ' The link does nothing once the terms have been accepted.
        If Not chkAceito.Checked Then
            System.Diagnostics.Process.Start("http://www.software-vendor.example/software/clientesoftware")
        End If
    End Sub
End Class
