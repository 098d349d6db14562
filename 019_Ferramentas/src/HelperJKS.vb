' Runs a quick PFX-to-JKS conversion from the desktop. The user is asked for a PFX file and its
' password, and the private-key alias is read from the file. The keytool folder is then found
' automatically or through a folder dialog, and an output path is chosen beside the PFX. The
' result goes to GeradorJKS.GerarJKS. Cancelling the file, folder or overwrite prompt ends the
' flow without a message, and exceptions are shown in a message box.
Imports System.IO
Imports System.Windows.Forms

Public Module HelperJKS

    Public Function GetJavaPath() As String
        Try
            Dim versoesJava As String = "Java\jre7\bin"
            ' Only the jre7 bin folder is probed, first under Program Files and then under Program
            ' Files (x86); any failure falls back to an empty string so the caller can ask the
            ' user.
            Dim pathJava As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), versoesJava)
            If Directory.Exists(pathJava) Then
                Return pathJava
            End If
            pathJava = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86), versoesJava)
            If Directory.Exists(pathJava) Then
                Return pathJava
            End If
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Public Function SelecionarArquivoPFX() As String
        Dim arquivoPFX As String = String.Empty
        Dim dialogFile As New OpenFileDialog()
        dialogFile.Filter = "Troca de Informações Pessoais|*.pfx|Todos os arquivos (*.*)|*.*"
        dialogFile.FilterIndex = 1
        dialogFile.Multiselect = False

        If dialogFile.ShowDialog() = DialogResult.OK Then
            arquivoPFX = dialogFile.FileName
        End If
        Return arquivoPFX
    End Function

    Public Function SelecionarJavaFolder() As String
        Dim javaFolder As String = String.Empty
        Dim dialogFolder As New FolderBrowserDialog()
        dialogFolder.Description = "Selecione a pasta bin do JRE (Java)."
        If dialogFolder.ShowDialog() = DialogResult.OK Then
            javaFolder = dialogFolder.SelectedPath
        End If
        Return javaFolder
    End Function

    Public Function DefinirOutputNamePadraoJKS(pathPFX As String) As String
        If String.IsNullOrWhiteSpace(pathPFX) Then Return String.Empty
        ' Swaps the extension for .jks beside the source, so C:\certs\loja.pfx gives
        ' C:\certs\loja.jks. A confirmed overwrite deletes the old file before keytool runs, while
        ' No returns an empty path that stops gerarJKSRapido.
        Dim pathJKS As String = Path.ChangeExtension(pathPFX, Nothing)
        pathJKS &= ".jks"
        If File.Exists(pathJKS) Then
            Dim result As DialogResult = MessageBox.Show("Já existe um arquivo JKS com o mesmo nome, deseja substituir?", "JKS Generator", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If result = DialogResult.No Then
                Return String.Empty
            End If
            File.Delete(pathJKS)
        End If
        Return pathJKS
    End Function

    Public Sub GerarJKSModoRapido()
        Try
            Dim gerador As New GeradorJKS
            gerarJKSRapido(gerador)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub gerarJKSRapido(gerador As GeradorJKS)
        Dim jksConfiguracao As JKSConfiguracao = carregarConfiguracaoJKS(gerador)
        ' Nothing or an empty Output means the user cancelled a step, so no message is shown.
        If jksConfiguracao IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(jksConfiguracao.Output) Then
            If gerador.GerarJKS(jksConfiguracao) Then
                MessageBox.Show(String.Format("JKS gerado com sucesso." & vbLf & "{0}", jksConfiguracao.Output), "JKS Generator", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Function carregarConfiguracaoJKS(gerador As GeradorJKS) As JKSConfiguracao
        Dim jksConfiguracao As New JKSConfiguracao
        jksConfiguracao.PathPFX = SelecionarArquivoPFX()
        If String.IsNullOrWhiteSpace(jksConfiguracao.PathPFX) Then
            Return Nothing
        End If
        Dim senha As String = solicitarSenha()
        ' The password is needed here to open the store; a blank alias stops the flow when the PFX
        ' holds no private key.
        jksConfiguracao.Alias = gerador.ObterAliasPFX(jksConfiguracao.PathPFX, senha)
        If String.IsNullOrWhiteSpace(jksConfiguracao.Alias) Then
            Return Nothing
        End If
        jksConfiguracao.PasswordPFX = senha
        ' The PFX password is reused for the new keystore and its key.
        jksConfiguracao.PasswordJKS = senha

        Dim pathJava As String = GetJavaPath()
        If String.IsNullOrWhiteSpace(pathJava) Then
            pathJava = SelecionarJavaFolder()
        End If
        jksConfiguracao.PathJava = pathJava
        If String.IsNullOrWhiteSpace(jksConfiguracao.PathJava) Then
            Return Nothing
        End If
        jksConfiguracao.Output = DefinirOutputNamePadraoJKS(jksConfiguracao.PathPFX)
        Return jksConfiguracao
    End Function

    Private Function solicitarSenha() As String
        ' InputBox returns an empty string on Cancel, which is then passed on as the password.
        Return InputBox("Informe a senha do PFX")
    End Function

End Module
