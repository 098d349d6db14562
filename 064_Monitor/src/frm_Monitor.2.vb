' Builds the monitor form: the constructor validates the license key, takes a file lock so only
' one instance runs, checks the ComCls configuration, and then picks a display mode from the
' Monitor section of the config file. With KDS set to "1" the form starts minimized and hidden
' behind a notify icon, with the kitchen flag read from config; otherwise it opens maximized.
' Public fields hold further Monitor settings, read when the form is created.
Imports System.Math
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports Util

Imports System.Threading
Partial Public Class FRM_Monitor
    Inherits System.Windows.Forms.Form

    Dim mSmileIcon As New Icon(IO.Path.GetDirectoryName( _
                             Reflection.Assembly.GetExecutingAssembly.Location) & _
                             "\kds.ico")
    Dim mMenuItems(2) As MenuItem
    Public kds As Boolean = False       ' se está usando monitor de tela para simular o KDS
    Public cozinha As Boolean = False   ' Snack acknowledge screen ?
    Public kdsCaminho As String = ConfigFile.Ler("Monitor", "Caminho", "C:\Arquivos de programas\Logic Controls KDS\", ConfigFile.file)
    ''' <summary>
    ''' The Tempo setting is multiplied by 1000, so the default "5" yields 5000.
    ''' </summary>
    Public kdsTempo As Integer = Numero.c_double(ConfigFile.Ler("Monitor", "Tempo", "5", ConfigFile.file)) * 1000
    Public kdsEXE As String = ConfigFile.Ler("Monitor", "KDS Exe", "KDS_Manager", ConfigFile.file)
    Public kdsCaminhoCardapio As String = ConfigFile.Ler("Monitor", "Caminho Cardapio", "C:\Arquivos de programas\Logic Controls KDS\", ConfigFile.file)
    Public kdsNomeXMLCardapio As String = ConfigFile.Ler("Monitor", "KDS XMl Cardapio", "Filter.xml", ConfigFile.file)
    Public indexCondiment As Integer = 1

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim chave As String
        Dim s As New ClasseSegurancaInterna

        ' A blank key means no license file was found, and a key starting with "Erro" is itself
        ' the error text shown to the user. End stops the process outright, so nothing after a
        ' failed check runs.
        chave = s.VerificaSeguranca()
        If Trim(chave) = "" Then
            MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical, "Licença")
            System.Windows.Forms.Application.Exit()
            End
        End If
        If Mid(chave, 1, 4) = "Erro" Then
            MsgBox(chave, MsgBoxStyle.Critical, "Licença")
            System.Windows.Forms.Application.Exit()
            End
        End If
        If Not licenca(chave) Then
            End
        End If

        Dim arquivo As String
        arquivo = "c:\ms\sellerionet\Monitor.txt"

        Dim Handle As Integer
        ' The lock on Monitor.txt serves as a single-instance guard, and if it cannot be taken the
        ' application quits.
        If Not File.tranca(arquivo, Handle) Then
            MsgBox("Outra instância do aplicativo [Monitor] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End
        End If

        If Licenca_Revenda Then
            MsgBox("Este aplicativo é de uso exclusivo para revendedores. Esta versão não pode ser comercializada. O uso em clientes para demo por mais de 3 dias uteis caracteriza PIRATARIA. Em caso de dúvidas denuncie: " & Config.TelefoneMisterchefDivulgacao, MsgBoxStyle.Exclamation, Config.paf_nome)
        End If

        If Not ComCls.ConfiguracaoTeltaBex(True, False) Then
            End
        End If

        If ConfigFile.Ler("Monitor", "KDS", "0", ConfigFile.file) = "1" Then
            WindowState = System.Windows.Forms.FormWindowState.Minimized
            kds = True
            ' The string setting is converted implicitly to Boolean, so "0" gives False and "1"
            ' gives True.
            cozinha = ConfigFile.Ler("Monitor", "SnackControl", "0", ConfigFile.file)

            Initializenotifyicon()
            Hide()
        Else
            WindowState = System.Windows.Forms.FormWindowState.Maximized
            kds = False
            cozinha = False
        End If
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on explicit disposal, not when called from a
        ' finalizer.
        If disposing Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
