' Startup form that checks configuration, the license text and the local database on load, then
' waits for the user to accept or refuse. Accepting starts a background thread running
' ComCls.rodandoGereciador, launches the back-office executable, fades the form out and ends the
' process. Refusing just ends it. Both choices first call File.destranca on
' App_Start.arquivoRetaguarda.
Imports ClassesMisterChefNet
Imports DevExpress.XtraEditors
Imports System.Threading
Imports Util

Public Class frmAbertura

    Private cMisterChefINI As New claMisterChefINI
    Private ComCls As New ClasseFuncoesGerais
    Private UsarCPTO As New ClasseSegurancaInterna
    ''' <summary>
    ''' Created in IniciaSistema and marked IsBackground, so it does not keep the process alive once
    ''' End runs.
    ''' </summary>
    Private Trd2 As Thread

    Private Sub MisterChefNet_RETAGUARDA()
        Try
            Shell("C:\Ms\MisterChefNet\Retaguarda\MisterChefNet.exe RETAGUARDA", vbNormalFocus)
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub gerenciador()
        ComCls.rodandoGereciador()
    End Sub

    Private Sub IniciaSistema()
        Try
            System.Windows.Forms.Application.DoEvents()
            Trd2 = New Threading.Thread(AddressOf gerenciador)
            Trd2.IsBackground = True
            Trd2.Start()

            MisterChefNet_RETAGUARDA()
            esmaecer()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fades the form in 100 steps, from opacity 1.00 through 0.99 down to 0.01, pausing with
    ''' Formulario.dorme(20) between steps. DoEvents repaints the form at each step, and the form is
    ''' hidden after the loop.
    ''' </summary>
    Private Sub esmaecer()
        Dim I As System.Double

        I = 100
        Do While I >= 1
            Opacity = I / 100
            System.Windows.Forms.Application.DoEvents()
            Formulario.dorme(20)
            I = I - 1
        Loop

        Hide()
    End Sub

    Public Function terminalServer(ByVal retorno As String) As Boolean
        Try
            Dim Ativacao As Decimal

            ' Mid is 1-based, so this reads characters 1801 to 1810 of retorno. Any nonzero value
            ' returns True, while zero or a caught conversion error leaves the default False.
            Ativacao = Numero.c_double(Mid(retorno, 1801, 10).Trim)
            If Ativacao <> 0 Then
                terminalServer = True
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub chkAceito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAceito.CheckedChanged
        ' Both boxes are disabled first so that neither can be clicked again while the form fades.
        chkAceito.Enabled = False : chkNaoAceito.Enabled = False
        File.destranca(App_Start.arquivoRetaguarda)

        Me.IniciaSistema()

        End
    End Sub

    Private Sub chkNaoAceito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNaoAceito.CheckedChanged
        File.destranca(App_Start.arquivoRetaguarda)
        End
    End Sub

    Private Sub lnkTermosUso_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTermosUso.LinkClicked
        If chkAceito.Checked = False Then
            Process.Start("http://www.pririro.com.br/software/clientesoftware")
        End If
    End Sub

    Private Sub frmAbertura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            cMisterChefINI.CriaMisterConfig()

            Dim retorno As String

            retorno = UsarCPTO.VerificaSeguranca()
            ' The form is shown and repainted before the checks below, since every failure path
            ' ends the process.
            Me.Visible = True
            System.Windows.Forms.Application.DoEvents()

            If BancoDados.Util.DBUtil.TestaConexaoLocal() = False Then
                End
            End If

            If Trim(retorno) = "" Then
                MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical, "Licença")
                Call Shell("c:\ms\misterchefnet\Uteis\Autenticador.exe", vbNormalFocus)
                System.Windows.Forms.Application.Exit()
                End
            Else
                ' A license result that begins with Erro is itself used as the message text before
                ' the application exits.
                If Mid(retorno, 1, 4) = "Erro" Then
                    MsgBox(retorno, MsgBoxStyle.Critical, "Licença")
                    System.Windows.Forms.Application.Exit()
                    End
                End If
            End If

            Dim ftp As New ClassesMisterChefNet.FTP
            ftp.ValidaFTP()

        Catch ex As Exception

        End Try
    End Sub

End Class
