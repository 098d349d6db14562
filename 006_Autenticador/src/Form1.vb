' Reads two identifiers of this machine when the form loads, and takes a series and computer code
' from a .seg security file the user picks. It sends these to a remote web service and saves the
' reply as the license file. BtProcurar must run before BtAutentica, because it fills txtSerie,
' txtComputador and txtArquivoUsado. Other buttons open the security-file generator and show the
' local IP address.
Imports System.Management.ManagementObjectSearcher
Imports Util
Imports System.Net.Mail
Imports System.DirectoryServices
Imports System.Net
Imports System.Security.Cryptography
Imports Autenticador.ServicoSiteTELSAREX

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private UsarFuncao As New SegurancaMisterChef.ClasseCriptografia

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both key boxes are filled at load, so they already hold values when BtAutentica sends
        ' them as the third and fourth identifiers.
        txtChave1.Text = UsarFuncao.RetornaSerialHD
        txtChave2.Text = UsarFuncao.MACComputador
    End Sub

    Private Sub BtAutentica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAutentica.Click
        If txtSerie.Text = "" Then
            MsgBox("Escolha um arquivo de segurança para autenticação !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Autenticação")
            Exit Sub
        Else
            ' Mid is 1-based, so the first four characters must be one of the two prefixes. For
            ' example, "96701234" passes and "12349670" is rejected.
            If Mid(txtSerie.Text, 1, 4) <> "9670" AndAlso Mid(txtSerie.Text, 1, 4) <> "9671" Then
                MsgBox("Escolha um arquivo de segurança válido para autenticação !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Autenticação")
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim vAutenticador As New ServicoSiteTELSAREX_Alternativo.Service1
            ' The reply text is shown, tested for errors and, on success, written unchanged as the
            ' license.
            txtRetorno.Text = vAutenticador.AutenticaSistemaMisterChef("autenticador", "misterchefnet", txtSerie.Text, txtComputador.Text, txtChave1.Text, txtChave2.Text, Now.ToShortDateString, "0", "0", "")

            ' InStr returns a 1-based position, and any nonzero position counts as True. So "ERRO"
            ' anywhere in the reply stops the process before any file is written.
            If InStr(txtRetorno.Text, "ERRO") Then
                MsgBox("Erro na autenticação:" & vbCr & txtRetorno.Text, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Autenticador")
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                ' The chosen security file is copied next to the license so both end up in the
                ' same folder. Any exception here is caught below.
                FileCopy(txtArquivoUsado.Text, "C:\Ms\MisterChefNet\Seguranca.seg")
                If Grava_Arquivo_Texto("C:\Ms\MisterChefNet\Licenca.seg", txtRetorno.Text) Then
                    MsgBox("Arquivo de licença gerado com sucesso !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Licença")
                Else
                    MsgBox("Erro ao gerar arquivo de licença !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Licença")
                End If

            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erro ao autenticar no site: " & ex.Message)
        End Try
        ' Reached on the success path and after the Catch. The early Exit Sub paths reset the
        ' cursor themselves.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtProcurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtProcurar.Click
        Dim varquivo As New OpenFileDialog
        Dim par_Senha As Object

        varquivo.InitialDirectory = "c:\Ms\MisterChefNet"
        varquivo.Filter = "mdb files (*.seg)|*.seg"
        varquivo.FilterIndex = 2
        varquivo.RestoreDirectory = True

        If varquivo.ShowDialog() = DialogResult.OK Then
            Dim FuncoesdeSeguranca As New SegurancaMisterChef.ClasseCriptografia
            ' The file's full text is passed through Criptografa with False. Characters 1-8 of the
            ' result become the series and 9-10 the computer code, so "96701234AB…" yields
            ' "96701234" and "AB".
            par_Senha = FuncoesdeSeguranca.Criptografa(Le_Arquivo_Texto_Completo(varquivo.FileName), False, Chave)
            txtArquivoUsado.Text = varquivo.FileName
            txtSerie.Text = Mid(par_Senha, 1, 8)
            txtComputador.Text = Mid(par_Senha, 9, 2)
        End If

    End Sub

    Private Sub BtColetar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColetar.Click
        Dim vForm As New FrmGeraArquivoSeguranca
        vForm.ShowDialog()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape ends the whole application at once.
        If e.KeyValue = Keys.Escape Then
            End
        End If
    End Sub

    Public Function GetIPaddress(ByVal strHost As String) As String
        Dim tc As Object = New _
            Net.Sockets.TcpClient()
        CType(tc, Net.Sockets.TcpClient).Close()
        Dim ipHostEntry As Net.IPHostEntry =
        Net.Dns.GetHostByName(strHost)
        ' Only the first address the host resolves to is returned.
        GetIPaddress = ipHostEntry.AddressList(0).ToString()
    End Function


    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton1.Click
        Dim ip As System.Net.IPHostEntry = _
                Net.Dns.GetHostByName(Net.Dns.GetHostName)
        ' Shows the first address of the local host name.
        MsgBox(CType(ip.AddressList.GetValue(0), System.Net.IPAddress).ToString)
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub
End Class
