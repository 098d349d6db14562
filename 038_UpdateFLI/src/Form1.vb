' Runs an inventory update followed by a copy step on a repeating timer, from a tray icon whose
' menu can close the program. The ini flag Inventario/Antigo picks the older variant of both
' steps. The constructor reads the interval and takes a lock on a text file before any of this
' starts. On load, the form closes unless the data source matches the server setting. It then
' either stays visible with no timers, so work runs only from the button, or starts Timer2 for
' repeated runs and Timer1 to hide the form once.
Imports System.Reflection
Imports System.IO

Imports Util

Public Class Form1

    Dim ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais

    Private WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon

    Private mSmileIcon As New System.Drawing.Icon(Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) & "\Backup.ICO")
    Private mMenuItems(0) As MenuItem

    ''' <summary>
    ''' Holds the interval in milliseconds as text, and it is converted implicitly when assigned to
    ''' Timer2.Interval.
    ''' </summary>
    Private Timer As String

    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.Form1)
    End Sub


    Public Sub New()
        ' Turns the configured seconds into milliseconds; the default "10" gives 10 × 1000 =
        ' 10000.
        Timer = Numero.c_double(ConfigFile.Ler("UpdateFLI", "Timer", "10", ConfigFile.file)) * Numero.c_double(1000)

        InitializeComponent()

        Dim arquivo As String
        arquivo = "c:\ms\misterchefnet\UpdateFLI.txt"
        Dim NumFile As Integer
        ' If the lock call returns False, End stops the process before the form ever loads.
        If Not Util.File.tranca(arquivo, NumFile) Then End

    End Sub

    Public Sub Initializenotifyicon()
        NotifyIcon = New System.Windows.Forms.NotifyIcon()

        NotifyIcon.Icon = mSmileIcon
        NotifyIcon.Text = "UpdateFLI"
        NotifyIcon.Visible = True
        ' Clicking "Fechar" asks for confirmation through FechaTela, and ExitSelect ignores any
        ' exception that raises.
        mMenuItems(0) = New MenuItem("&Fechar", New EventHandler(AddressOf Me.ExitSelect))

        Dim mContextMenu As New ContextMenu(mMenuItems)
        NotifyIcon.ContextMenu = mContextMenu
    End Sub

    Private Sub ExitSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Function FrmEsconde() As Boolean
        Try
            Me.Visible = False
            Me.WindowState = FormWindowState.Minimized
            Hide()
            Me.Opacity = 100
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub FechaTela(Optional ByVal ComMsg As Boolean = True)
        Try
            Dim Resposta As String = ""
            If ComMsg = True Then
                Resposta = MsgBox("Deseja encerrar o UpdateFLI ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Operações Técnicas")
            End If

            ' MsgBox returns a MsgBoxResult that becomes "7" for No, so only No cancels. With
            ' ComMsg False, Resposta stays empty and the program exits without asking.
            If Resposta = "7" Then
                Exit Sub
            Else
                NotifyIcon.Visible = False
                Application.Exit()
                End
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call FormLoad()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

        End Try
    End Sub

    Private Function FormLoad() As Boolean
        Try
            Call Initializenotifyicon()

            If ClassesMisterChefNet.Configuracoes.Config.dtSourceMDB <> ClassesMisterChefNet.Configuracoes.Config.ServidorDados Then
                MsgBox("Este aplicativo só pode rodar em SERVIDOR !", MsgBoxStyle.Information, "UpdateFLI")
                ' Exits without a prompt when the data source differs from the server setting.
                FechaTela(False)
            End If

            Timer1.Enabled = False

            ' With Esconde off, both timers stay disabled and the window stays shown, so Executa
            ' runs only from Button1.
            If Not Booleano.c_boolean(ConfigFile.Ler("UpdateFLI", "Esconde", "1", ConfigFile.file)) Then
                Timer1.Enabled = False

                Exit Function
            End If

            Timer2.Interval = Me.Timer

            ' With "Inicializa Executando" on, one run happens right away, before the first
            ' interval has passed.
            If Booleano.c_boolean(ConfigFile.Ler("UpdateFLI", "Inicializa Executando", "1", ConfigFile.file)) Then
                Timer2.Enabled = False
                Executa()
                Timer2.Enabled = True
            Else
                Timer2.Enabled = True
            End If

            Timer1.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function Executa() As Boolean
        Try
            ' The same flag is read again below, so both steps use the same variant.
            If Conversoes.Converters.CBool2(ComCLS.ReadConfig("Inventario", "Antigo", "0", "C:\ms\misterchefnet\misterchefnet.ini")) Then
                ComCLS.Folha_Inventario_Update_Geral_Antigo(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Else
                ComCLS.Folha_Inventario_Update_Geral(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            End If

            If Conversoes.Converters.CBool2(ComCLS.ReadConfig("Inventario", "Antigo", "0", "C:\ms\misterchefnet\misterchefnet.ini")) Then
                ComCLS.CopiaFLI_Antigo()
            Else
                ComCLS.CopiaFLI()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Executa()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Turning Timer1 off at its first tick makes it a one-shot that hides the form after
        ' startup.
        Timer1.Enabled = False

        Call FrmEsconde()

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Timer2 stays off while Executa runs, because its error MsgBox pumps messages and would
        ' otherwise let another tick start a run before this one ends.
        Me.Timer2.Enabled = False

        Executa()

        Timer2.Enabled = True

    End Sub
End Class
