' Runs the startup checks for the report generator and hosts its small main menu. The constructor
' validates the license, takes a lock file so only one instance runs, and checks the database
' configuration. It then checks the product license and, in interactive runs, asks for a password.
' Each failure ends the process, with one exception for scheduled delivery. ExcutaNormal reads the
' command line. When the third argument matches a fixed token, the first two arguments set the
' operator. The form then runs in launched mode, where Load opens the saved-reports screen
' directly and exits. The menu buttons open the report builder or the saved reports.
Imports ClassesSelleRioNet

Public Class FRM_GR_MenuPrincipal

    Private Sub FRM_GR_MenuPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
        ' In launched mode the form is never shown. The reports screen runs, then End terminates
        ' the process so the menu never appears.
        If ExcutaNormal() = False Then
            Me.Hide()
            TelaConstrutorMeusRelatorios(False, Configuracoes.Config.TemWEB)
            Me.Close()
            End
        End If
        lblRodaPe.Text = "Operador: " & ConfigUsuarioNome
        ' Copies the module-level operator values into the shared configuration, so both stay in
        ' step whichever mode set them.
        Configuracoes.Config.ConfigUsuarioCodigo = ConfigUsuarioCodigo
        Configuracoes.Config.ConfigUsuarioNome = ConfigUsuarioNome
    End Sub

    Sub New()

        InitializeComponent()

        Dim licenca As String

        ' Add any initialization after the InitializeComponent() call.

        licenca = seg.VerificaSeguranca()

        ' Only a non-empty license string is validated here. An empty result or one starting with
        ' "Erro" is reported after the lock is taken.
        If licenca <> "" Then
            If licencas(licenca) = False Then
                Application.Exit()
                End
            End If
        End If

        Dim PathLock As String = "c:\ms\sellerionet\GeradorDeRelatorios.txt"
        Dim lockado As Integer = 0
        ' When tranca returns False, another instance holds the lock file, so this one stops at
        ' once.
        If Util.File.tranca(PathLock, lockado) = False Then
            MsgBox("Outra instância do aplicativo [Gerador De Relatorios] está em execução !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End
        End If

        If licenca = "" Then
            MsgBox("Arquivo de licença não encontrado!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            Application.Exit()
            End
        ElseIf Mid(licenca, 1, 4) = "Erro" Then
            MsgBox(licenca, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            Application.Exit()
            End
        End If


        Dim TeltaBex As Boolean

        TeltaBex = FuncoesDados.ComCLS.ConfiguracaoTeltaBex(False, False)

        If TeltaBex = False Then
            Application.Exit()
            End
        End If


        If Licenca_Gerador_Relatorio = False Then
            ' A launched run with scheduled delivery enabled and licensed may go on without the
            ' report-generator license. Exit Sub leaves the constructor, and Load then opens the
            ' reports screen.
            If Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada = True And Licenca_Entrega_Programada = True And ExcutaNormal() = False Then
                Exit Sub
            End If
            MsgBox("Produto não habilitado nesta licença !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Application.Exit()
            End
        End If

        ' Only interactive runs reach the password prompt. Launched runs skip it.
        If ExcutaNormal() = True Then
            Dim b As Boolean

            b = TelaSenha(True, "CONFIGURAÇÃO GERAL", "Visualizar")

            If b = False Then
                Application.Exit()
                End
            End If
        End If


    End Sub


    ''' <summary>
    ''' Fecha o(a) FRM_GR_MenuPrincipal
    ''' </summary>
    Private Sub fecha()
        Try
            ' Closing needs a Yes answer. Any error from the dialog or Close is shown as a message
            ' instead of propagating.
            If MsgBox("Encerrar esta tela ?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Gerador de relatórios") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AtualizaBD()

        Dim sc As New ClsExecutaScript

        ' Errors from the script update are swallowed, so they never interrupt the caller.
        Try
            sc.AtualizaScriptBD()
        Catch ex As Exception
        End Try

    End Sub

    Private Function ExcutaNormal() As Boolean

        Dim Arg() As String

        Arg = System.Environment.GetCommandLineArgs()

        ' Index 0 holds the executable path, so a length over 3 means at least three real
        ' arguments. Index 3 is the third of them.
        If System.Environment.GetCommandLineArgs.Length > 3 Then
            If Arg(3) = "#$%@@8!!!09-=+~´´´ç----ª°º§" Then
                Configuracoes.Config.ConfigUsuarioCodigo = Arg(1)
                ' "#" stands for a space, so a name with spaces can travel as one argument: "A#B"
                ' becomes "A B".
                Configuracoes.Config.ConfigUsuarioNome = Arg(2).Replace("#", " ")
                ConfigUsuarioNome = Configuracoes.Config.ConfigUsuarioNome
                ConfigUsuarioCodigo = Configuracoes.Config.ConfigUsuarioCodigo
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If

    End Function
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        fecha()
    End Sub

    Private Sub btnMenuConstrutor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConstrutor.ItemClick
        TelaConstrutorRelatorio(False, Configuracoes.Config.TemWEB)
    End Sub

    Private Sub btnMenuMeusRelatorios_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMeusRelatorios.ItemClick
        TelaConstrutorMeusRelatorios(False, Configuracoes.Config.TemWEB)
    End Sub

End Class
