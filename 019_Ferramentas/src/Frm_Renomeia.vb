' Renames the local computer and keeps the point-of-sale data and server settings in step with the
' new name. Load fills the current name from the machine name, and the rename toolbar button runs
' TrocaNomeComputador. That function checks both names and asks for confirmation. It then rewrites
' [Nome Caixa] in three tables, swaps the local SQL Server name in master, renames the machine
' through WMI, updates matching INI server entries and requests a reboot. Each stage returns at
' its first failure, so later stages run only after earlier ones succeed, and changes already made
' stay as they are.
Imports System.Management
Imports System.Runtime.InteropServices
Imports ClassesMisterChefNet.ClassesWindows
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util.Conversoes

Public Class Frm_Renomeia

    ''' <summary>
    ''' Option flags for the dwOptions argument of ExitWindowsEx; they are bit values meant to be
    ''' OR-combined, e.g. EWX_REBOOT Or EWX_FORCE = &amp;H6.
    ''' </summary>
    Const EWX_LOGOFF As Long = &H0
    Const EWX_SHUTDOWN As Long = &H1
    Const EWX_REBOOT As Long = &H2
    Const EWX_FORCE As Long = &H4
    Const EWX_POWEROFF As Long = &H8
    Const EWX_FORCEIFHUNG As Long = &H10

    Private Declare Function ExitWindowsEx Lib "user32" Alias "ExitWindowsEx" (ByVal dwOptions As Long, ByVal dwReserved As Long) As Long

    Private Sub Frm_Renomeia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the custom skin assembly with the DevExpress SkinManager so its skins can be
        ' applied to the form's controls.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' Only a default: the user can edit this box, and every later step matches rows, the
            ' SQL server entry and the WMI instance against the edited text.
            txtNomeAtual.Text = Environment.MachineName
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_Renomeia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Esc
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PbMenuRenomear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Returns True only after every stage has run and the reboot was requested; each early exit
    ''' leaves the False set on the next line.
    ''' </summary>
    Private Function TrocaNomeComputador() As Boolean

        TrocaNomeComputador = False
        Try

            ' Trim makes whitespace-only names count as blank too.
            If Trim(txtNomeAtual.Text) = "" Then
                MsgBox("Nome atual do computador em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Trim(txtNomeNovo.Text) = "" Then
                MsgBox("Novo nome do computador em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            'Se pediu para renomear vamos dar um reload no sistema pois as principais variaveis globais podem 
            'ter afetada
            If MsgBox("Deseja realmente renomear o computador e o sql?", vbYesNo + vbQuestion + vbDefaultButton2, Config.paf_nome) = vbNo Then
                ' vbDefaultButton2 makes No the default button, so pressing Enter at the prompt
                ' cancels without touching anything.
                TrocaNomeComputador = False
                Exit Function
            End If

            ' The first update goes through the local data connection and the next two through the
            ' main one. Renaming CAIXA01 to CAIXA02 changes only rows whose [Nome Caixa] equals
            ' CAIXA01, and a False result from QueryExecuteBD stops the function.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "UPDATE [Abertura Caixa] SET [Nome Caixa] =  " & Converters.C_strCampo(txtNomeNovo.Text, False, 1, False) & _
                            " WHERE [Nome Caixa] = " & Converters.C_strCampo(txtNomeAtual.Text, False, 1, False), False, True, False) Then
                TrocaNomeComputador = False
                Exit Function
            End If

            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Caixas em Uso] SET [Nome Caixa] =  " & Converters.C_strCampo(txtNomeNovo.Text, False, 1, False) & _
                            " WHERE [Nome Caixa] = " & Converters.C_strCampo(txtNomeAtual.Text, False, 1, False), False, True, False) Then
                TrocaNomeComputador = False
                Exit Function
            End If

            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [ECFs em Uso] SET [Nome Caixa] =  " & Converters.C_strCampo(txtNomeNovo.Text, False, 1, False) & _
                            " WHERE [Nome Caixa] = " & Converters.C_strCampo(txtNomeAtual.Text, False, 1, False), False, True, False) Then
                TrocaNomeComputador = False
                Exit Function
            End If

            ' sp_dropserver removes the old name registered for this SQL Server instance.
            ' sp_addserver with @local = 'local' then registers the new name as the local server,
            ' which @@SERVERNAME reports after the SQL service restarts.
            Dim cn As New System.Data.SqlClient.SqlConnection("data source=" & Config.ServidorDadosLocal & ";Database=master; UID=sa; pwd=<SA_PASSWORD>;")
            Dim cmd As New System.Data.SqlClient.SqlCommand("sp_dropserver", cn)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.AddWithValue("@server", txtNomeAtual.Text)

            ' Finally closes the connection even when the procedure throws; the exception then
            ' reaches the outer Catch, which shows it and skips the WMI rename.
            cmd.Connection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try

            Dim cn1 As New System.Data.SqlClient.SqlConnection("data source=" & Config.ServidorDadosLocal & ";Database=master; UID=sa; pwd=<SA_PASSWORD>;")
            Dim cmd1 As New System.Data.SqlClient.SqlCommand("sp_addserver", cn1)
            cmd1.CommandType = CommandType.StoredProcedure
            cmd1.Parameters.AddWithValue("@server", txtNomeNovo.Text)
            cmd1.Parameters.AddWithValue("@local", "local")

            cmd1.Connection.Open()
            Try
                cmd1.ExecuteNonQuery()
            Finally
                cmd1.Connection.Close()
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try

        'Indo ao WMI change the name of the computer
        Try
            ' Binds to the Win32_ComputerSystem instance keyed by the old name; if that name does
            ' not match this machine, the failure lands in the Catch below.
            Dim mo As New System.Management.ManagementObject("root\CIMV2", "Win32_ComputerSystem.Name='" & txtNomeAtual.Text & "'", Nothing)
            Dim methodArgs As System.Management.ManagementBaseObject = mo.GetMethodParameters("Rename")
            methodArgs.Item("Name") = txtNomeNovo.Text
            Dim rtn As System.Management.ManagementBaseObject = mo.InvokeMethod("Rename", methodArgs, Nothing)
            ' Rename reports 0 on success. Any other code is shown and stops before the INI and
            ' reboot steps; the new name only takes effect after a restart.
            If Convert.ToInt64(rtn.Item("ReturnValue")) <> 0 Then
                MsgBox("Não foi possível renomear o computador. Código: " & Convert.ToString(rtn.Item("ReturnValue")), MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Function
        End Try

        Try

            'Caso eu tenha feito uma troca do servidor tenhos que gravar o arquivo local tbm
            If UCase(Config.ServidorDados) = UCase(txtNomeAtual.Text) Then
                Frm_FuncoesFerramentas.ComCLS.WriteFileINI("Rede", "Servidor", UCase(Me.txtNomeNovo.Text), "C:\ms\misterchefnet\misterchefnet.ini")
            End If

            If UCase(Config.ServidorDadosLocal) = UCase(txtNomeAtual.Text) Then
                Frm_FuncoesFerramentas.ComCLS.WriteFileINI("Rede Local", "Servidor", UCase(Me.txtNomeNovo.Text), "C:\ms\misterchefnet\misterchefnet.ini")
            End If

            MsgBox("Alterado ! O micro será reiniciado para que tudo volte a funcionar normalmente. Salve seus documentos antes de dar ok.", MsgBoxStyle.Information, Config.paf_nome)

            'Restart Computer
            Dim WinController As WindowsController
            WinController = New WindowsController()
            ' Called through the shared ExitWindows with the reboot option; the form closes and
            ' the function reports success right after the request.
            WindowsController.ExitWindows(RestartOptions.Reboot, True)
            Me.Close()
            TrocaNomeComputador = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'btnFim
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Close()
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    'btnMenuRenomear
    Private Sub btnMenuRenomear_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRenomear.ItemClick
        Try
            ' The Boolean result is discarded; TrocaNomeComputador shows its own messages for each
            ' failure.
            TrocaNomeComputador()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

End Class
