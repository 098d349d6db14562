' Sets up the tray icon and close confirmation, and on load reads the settings that decide which
' print locations the monitor follows. Loading runs abre, which calls nome to refresh the image
' paths in kdssetting.xml and build the location list. The kds flag picks the source of that list
' (config file or the [monitor local] table), hides the form, and hides the tray icon on close.
' The cozinha flag fills the parallel locais and cozinhas lists and skips launching the external
' executable.
Imports ClassesSelleRioNet
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class FRM_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' mMenuItems needs at least three slots. Any exception here is swallowed, which can leave the
    ''' icon only partly set up.
    ''' </summary>
    Private Sub Initializenotifyicon()
        Try
            'Define os componentes...
            NotifyIcon = New System.Windows.Forms.NotifyIcon()

            NotifyIcon.Icon = mSmileIcon
            NotifyIcon.Text = "Monitor de Pedidos"
            NotifyIcon.Visible = True

            'Cria o menu...
            mMenuItems(0) = New System.Windows.Forms.MenuItem("&Fechar",
                                        New System.EventHandler(AddressOf encerra))
            mMenuItems(0).DefaultItem = True
            mMenuItems(1) = New System.Windows.Forms.MenuItem("-")
            mMenuItems(2) = New System.Windows.Forms.MenuItem("&Carga de produtos",
                                         New System.EventHandler(AddressOf xmlFilter))

            'Cria o menu com os items...
            Dim MenuPrincipal As New System.Windows.Forms.ContextMenu(mMenuItems)
            'Adiciona o conteudo do menu...
            NotifyIcon.ContextMenu = MenuPrincipal

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ShowFormSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub encerra(ByVal sender As Object, ByVal e As System.EventArgs)
        ' tempoOff(True) is set before the modal question and set back to False only if the user
        ' declines.
        tempoOff(True)
        If MsgBox("Deseja encerrar o monitor de pedidos ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "KDS") = MsgBoxResult.Yes Then
            fecha()
        Else
            tempoOff(False)
        End If
    End Sub

    Private Sub FRM_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not abre() Then fecha()
    End Sub

    Private Sub FRM_Monitor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' This runs on every repaint, so the panel stays pinned at 8,8.
        Me.PanelControlPedidos.Top = 8
        Me.PanelControlPedidos.Left = 8
    End Sub

    Private Sub fecha()
        If kds Then NotifyIcon.Visible = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The steps run in order: limpa, then nome, then tempoOff(False). This returns True in every
    ''' path shown.
    ''' </summary>
    Private Function abre() As Boolean
        limpa()

        nome()

        tempoOff(False)

        If kds Then Me.Hide()

        Return True
    End Function

    Private Function nome() As Boolean

        ' The folder comes from the Monitor/Caminho entry. If that entry is missing, the path
        ' becomes NENHUMkdssetting.xml.
        Dim kdsSetting As String = Util.ConfigFile.Ler("Monitor", "Caminho", "NENHUM", Util.ConfigFile.file) & "kdssetting.xml"

        Try
            If IO.File.Exists(kdsSetting) Then
                Dim ds As New DataSet()
                ds.ReadXml(kdsSetting)
                Dim dt As DataTable
                dt = ds.Tables("System")

                ' Each of 1.jpg to 7.jpg that exists is stored in the matching IcoFl column of the
                ' first System row. Images that are missing leave the old value in place. The file
                ' is rewritten even when nothing changed.
                If IO.File.Exists("c:\Ms\Sellerionet\ImagensKDS\1.jpg") Then
                    dt.Rows(0)("IcoFl1") = "c:\Ms\Sellerionet\ImagensKDS\1.jpg"
                End If
                If IO.File.Exists("c:\Ms\Sellerionet\ImagensKDS\2.jpg") Then
                    dt.Rows(0)("IcoFl2") = "c:\Ms\Sellerionet\ImagensKDS\2.jpg"
                End If
                If IO.File.Exists("c:\Ms\Sellerionet\ImagensKDS\3.jpg") Then
                    dt.Rows(0)("IcoFl3") = "c:\Ms\Sellerionet\ImagensKDS\3.jpg"
                End If
                If IO.File.Exists("c:\Ms\Sellerionet\ImagensKDS\4.jpg") Then
                    dt.Rows(0)("IcoFl4") = "c:\Ms\Sellerionet\ImagensKDS\4.jpg"
                End If
                If IO.File.Exists("c:\Ms\Sellerionet\ImagensKDS\5.jpg") Then
                    dt.Rows(0)("IcoFl5") = "c:\Ms\Sellerionet\ImagensKDS\5.jpg"
                End If
                If IO.File.Exists("c:\Ms\Sellerionet\ImagensKDS\6.jpg") Then
                    dt.Rows(0)("IcoFl6") = "c:\Ms\Sellerionet\ImagensKDS\6.jpg"
                End If
                If IO.File.Exists("c:\Ms\Sellerionet\ImagensKDS\7.jpg") Then
                    dt.Rows(0)("IcoFl7") = "c:\Ms\Sellerionet\ImagensKDS\7.jpg"
                End If

                ds.WriteXml(kdsSetting)

            End If

            If Not kds Then
                local = Util.ConfigFile.Ler("Monitor", "Local", "NENHUM", Util.ConfigFile.file)
            Else
                Dim b As New Util.Banco(Configuracoes.Config.ConexaoDados)
                ' Licenca_Monitoramento caps the row count. A null primarystation counts as 1.
                Dim dr As SqlDataReader = b.dr("select top " & Util.Numero.banco(CStr(Modulo.Licenca_Monitoramento), False) & " [local impressao], isnull([primarystation], 1) as [cozinha] from [monitor local] order by [local impressao]")
                ' In cozinha mode both lists are recreated, so they are reset on each call.
                If cozinha Then
                    locais = New ArrayList
                    cozinhas = New ArrayList
                End If

                Do While dr.Read
                    ' Each non-null location is appended here without resetting local first. For
                    ' example, rows A and B give "'A', 'B', ".
                    If Not IsDBNull(dr("local impressao")) Then local += "'" & dr("local impressao") & "', "
                    If cozinha Then
                        ' A pair is added only when both columns are non-null, so locais and
                        ' cozinhas stay index-aligned.
                        If Not IsDBNull(dr("local impressao")) And Not IsDBNull(dr("cozinha")) Then
                            locais.Add(dr("local impressao"))
                            cozinhas.Add(dr("cozinha"))
                        End If
                    End If
                Loop
                If Trim(local) = "" Then
                    MsgBox("Nenhum ponto de produção configurado para o kds, o aplicativo será encerrado!", MsgBoxStyle.Exclamation, "Monitor")
                    fecha()
                    Exit Function
                End If
                ' This drops the trailing ", ", so "'A', 'B', " becomes "'A', 'B'".
                If Trim(local) <> "" Then local = Mid(local, 1, local.Length - 2)
                If cozinha = False Then
                    ' Outside cozinha mode, the executable starts only when trancado returns False
                    ' for the backup.db pair.
                    If Not Util.File.trancado(kdsCaminho & "backup.db", kdsCaminho & "backup_.db") Then
                        Shell(kdsCaminho & kdsEXE & ".exe", AppWinStyle.NormalFocus)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Database and XML errors are shown to the user, and startup carries on.
            MsgBox(ex.Message)
        End Try

    End Function

End Class
