' A Windows form that lets the user pick one of three export targets with radio buttons, keeps an
' export folder per target (plus a model for the third) in an INI file, and generates an export
' file for a date period. The choice persists: each button's CheckedChanged handler writes its
' number under Geral/Escolhido and reloads that target's folder, and Load reads the number back
' and checks the matching button, which fires the same handler. The Generate button goes through
' gerar, which dispatches to a per-target routine. That routine validates its inputs, takes a
' period from Util.Periodo, asks for confirmation and runs the generator against
' Config.ConexaoDados while the form is disabled.
Imports ClassesMisterChefNet.Configuracoes

Public Class frmPrincipal
    ''' <summary>
    ''' Every setting this form reads or writes goes to this one fixed INI path.
    ''' </summary>
    Private ini As String = "c:\ms\misterchefnet\integrador.ini"
    Private Comcls As New ClassesMisterChefNet.ClasseFuncoesGerais

#Region "Default"

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

        'Verifica arquivo trancado
        Dim arquivoTrancado As String = "c:\ms\misterchefnet\IntegradorSistema.txt"
        Dim resultado As Integer = 0
        ' If the lock on this file cannot be taken, the form assumes another instance holds it,
        ' and End stops the whole process before the form is shown.
        If Not Util.File.tranca(arquivoTrancado, resultado) Then
            MsgBox("Outra instância do aplicativo [IntegradorSistema] está em execução !", MsgBoxStyle.Exclamation, "Integrador")
            End
        End If

    End Sub

#End Region

#Region "View"

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.abre()
    End Sub

    Private Sub abre()
        ' The default "1" means a missing key selects the first option. Any value other than 1 to
        ' 3 leaves every button unchecked, the folder box empty, and the combo box in its designer
        ' state.
        Dim escolhido As String = Util.ConfigFile.Ler("Geral", "Escolhido", "1", ini)
        Select Case escolhido
            Case "1"
                ' Checking a button here fires its CheckedChanged handler, which rewrites the same
                ' number and fills the folder box. For example, "2" checks the second button and
                ' loads Fortes/Caminho, or "C:\Ms\MisterChefNet\Integrador\Fortes" if that key is
                ' absent.
                rbtMega.Checked = True
            Case "2"
                rbtFortes.Checked = True
            Case "3"
                rbtMicrosiga.Checked = True
        End Select
    End Sub

    Private Sub btnCaminho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaminho.Click
        Me.caminho()
    End Sub

    Private Sub caminho()
        Try
            If Me.nenhum Then
                MsgBox("Marque uma das opções para configurar!", MsgBoxStyle.Exclamation, "Integrador")
                Exit Sub
            End If

            ' A cancelled dialog leaves both the text box and the INI untouched.
            If fbdCaminho.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            ' A blank selection is ignored. Otherwise the folder is saved only under the section
            ' of the option that is currently checked.
            If Not Trim(fbdCaminho.SelectedPath) = "" Then
                txtCaminho.Text = fbdCaminho.SelectedPath

                If rbtMega.Checked Then
                    Util.ConfigFile.Gravar("Mega", "Caminho", txtCaminho.Text, ini)
                ElseIf rbtFortes.Checked Then
                    Util.ConfigFile.Gravar("Fortes", "Caminho", txtCaminho.Text, ini)
                ElseIf rbtMicrosiga.Checked Then
                    Util.ConfigFile.Gravar("Microsiga", "Caminho", txtCaminho.Text, ini)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function nenhum() As Boolean
        ' Returns True only when no button is checked. Otherwise the function ends without a
        ' Return and yields the Boolean default, False.
        If rbtMega.Checked = False And rbtFortes.Checked = False And rbtMicrosiga.Checked = False Then Return True
    End Function

    Private Sub btnGerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.Click
        Me.gerar()
    End Sub

    Private Sub gerar()
        If rbtMega.Checked Then
            Me.mega()
        ElseIf rbtFortes.Checked Then
            Me.fortes()
        ElseIf rbtMicrosiga.Checked Then
            Me.microsiga()
        Else
            ' Only reached when no option is checked, as after an unrecognised Escolhido value.
            MsgBox("Marque uma das opções para gerar!", MsgBoxStyle.Exclamation, "Integrador")
        End If
    End Sub

    Private Sub mega()
        ' The outer Finally re-enables the form on every exit, including the early Exit Sub and
        ' any exception caught by the inner Catch.
        Try
            Try
                If txtCaminho.Text = "" Then
                    MsgBox("Configure o diretório de exportação!", MsgBoxStyle.Exclamation, "Integrador")
                    btnCaminho.Focus()
                    Exit Sub
                End If

                Dim p As New Util.Periodo
                ' Nothing is generated unless getOk is true. A declined confirmation also leaves
                ' the form enabled and unchanged.
                If p.getOk Then
                    If MsgBox("Deseja gerar o arquivo Mega no período de (" & Util.Data.formato(p.getInicio, False, False, False) & ") a (" & Util.Data.formato(p.getFim, False, False, False) & ")?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Integrador") = MsgBoxResult.Yes Then
                        ' The form is disabled so no other action can start while generation runs.
                        Me.Enabled = False

                        Dim m As New Mega
                        m.setInicio(p.getInicio)
                        m.setFim(p.getFim)
                        m.setDiretorio(txtCaminho.Text)
                        m.gerar(Config.ConexaoDados)
                        ' A Nothing file name is taken to mean no data for the period. Otherwise
                        ' the reported path is the lower-cased folder, a backslash, the file name
                        ' and ".txt".
                        If IsNothing(m.getFile) Then
                            MsgBox("Nenhuma informação encontrada no período solicitado!", MsgBoxStyle.Exclamation, "Integrador")
                        Else
                            MsgBox("O arquivo (" & LCase(m.getDiretorio) & "\" & m.getFile & ".txt) foi gerado com sucesso!", MsgBoxStyle.Information, "Integrador")
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Finally
            Me.Enabled = True
        End Try
    End Sub

    Private Sub fortes()
        ' The second option only shows this message, so choosing it never produces a file.
        MsgBox("Opção não disponível!", MsgBoxStyle.Exclamation, "Integrador")
    End Sub

    Private Sub microsiga()
        Try
            Try
                If txtCaminho.Text = "" Then
                    MsgBox("Configure o diretório de exportação!", MsgBoxStyle.Exclamation, "Integrador")
                    btnCaminho.Focus()
                    Exit Sub
                End If

                ' The model is checked after the folder and before any period is requested, so a
                ' missing model stops generation just like a missing folder.
                If cbxModeloMicrosiga.Text = "" Then
                    MsgBox("Configure o modelo de exportação!", MsgBoxStyle.Exclamation, "Integrador")
                    cbxModeloMicrosiga.Focus()
                    Exit Sub
                End If

                Dim p As New Util.Periodo
                If p.getOk Then
                    If MsgBox("Deseja gerar o arquivo Microsiga no período de (" & Util.Data.formato(p.getInicio, False, False, False) & ") a (" & Util.Data.formato(p.getFim, False, False, False) & ")?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Integrador") = MsgBoxResult.Yes Then
                        Me.Enabled = False

                        Dim m As New Microsiga
                        m.setInicio(p.getInicio)
                        m.setFim(p.getFim)
                        ' The model is passed as the combo box text, which is the same value
                        ' stored in the INI under Microsiga/Modelo.
                        m.setModelo(cbxModeloMicrosiga.Text)
                        m.setDiretorio(txtCaminho.Text)
                        m.gerar(Config.ConexaoDados)
                        If IsNothing(m.getFile) Then
                            MsgBox("Nenhuma informação encontrada no período solicitado!", MsgBoxStyle.Exclamation, "Integrador")
                        Else
                            MsgBox("O arquivo (" & LCase(m.getDiretorio) & "\" & m.getFile & ".txt) foi gerado com sucesso!", MsgBoxStyle.Information, "Integrador")
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Finally
            Me.Enabled = True
        End Try
    End Sub

    Private Sub mniFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFim.Click
        'Fecha formulário
        Me.Close()
    End Sub

    Private Sub rbtMega_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtMega.CheckedChanged
        If rbtMega.Checked Then
            ' Storing the number immediately means the next start reopens with this option
            ' checked.
            Util.ConfigFile.Gravar("Geral", "Escolhido", "1", ini)
            txtCaminho.Text = Util.ConfigFile.Ler("Mega", "Caminho", "C:\Ms\MisterChefNet\Integrador\Mega", ini)
        End If
    End Sub

    Private Sub rbtFortes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtFortes.CheckedChanged
        If rbtFortes.Checked Then
            Util.ConfigFile.Gravar("Geral", "Escolhido", "2", ini)
            txtCaminho.Text = Util.ConfigFile.Ler("Fortes", "Caminho", "C:\Ms\MisterChefNet\Integrador\Fortes", ini)
        End If
    End Sub

    Private Sub rbtMicrosiga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtMicrosiga.CheckedChanged
        If rbtMicrosiga.Checked Then
            Util.ConfigFile.Gravar("Geral", "Escolhido", "3", ini)
            txtCaminho.Text = Util.ConfigFile.Ler("Microsiga", "Caminho", "C:\Ms\MisterChefNet\Integrador\Microsiga", ini)
            ' The model defaults to "1" when the key is missing. The combo box is shown only while
            ' the third option is checked.
            cbxModeloMicrosiga.Text = Util.ConfigFile.Ler("Microsiga", "Modelo", "1", ini)
            cbxModeloMicrosiga.Visible = True
        Else
            ' This branch runs when the third button loses its check because another option was
            ' chosen, which hides the model box again.
            cbxModeloMicrosiga.Visible = False
        End If
    End Sub

    Private Sub cbxModeloMicrosiga_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxModeloMicrosiga.SelectedIndexChanged
        ' Each change of model is saved at once, so it is the value restored the next time the
        ' third option is checked.
        Util.ConfigFile.Gravar("Microsiga", "Modelo", cbxModeloMicrosiga.Text, ini)
    End Sub

#End Region

End Class
