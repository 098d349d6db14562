' A form that gathers a PFX certificate path, its password and alias, a JKS password and a Java
' folder, and asks a GeradorJKS to build a JKS keystore from them. Each button handler delegates
' to one private method that fills text boxes. Generation then reads every box into a
' JKSConfiguracao at click time. Exceptions from each step are shown in a critical message box
' instead of propagating.
Imports ClassesSelleRioNet

Public Class Frm_JKS_Modo_Avancado

#Region " Propriedades "

    ''' <summary>
    ''' Set in the constructor. carregarAlias and gerarJSK both call through it, so assigning
    ''' Nothing later makes those actions end in an error message box.
    ''' </summary>
    Public Property GeradorJKS As GeradorJKS

#End Region

#Region " Construtores "

    Public Sub New()
        MyBase.New()

        'Chamada necessária pelo Windows Form Designer.
        InitializeComponent()

        'Carregar dados iniciais
        carregarDadosIniciais()
    End Sub

#End Region

#Region " Métodos "

    Private Sub carregarDadosIniciais()
        txtPathJava.Text = HelperJKS.GetJavaPath
        Me.GeradorJKS = New GeradorJKS
    End Sub

    ''' <summary>
    ''' Built fresh on every generation, so later edits to any box are used. The output name is
    ''' derived only from the PFX path.
    ''' </summary>
    Private Function carregarConfiguracaoJKS() As JKSConfiguracao
        Dim configuracao As New JKSConfiguracao

        configuracao.Alias = txtAliasPFX.Text
        configuracao.PathPFX = txtPathPFX.Text
        configuracao.PasswordPFX = txtSenhaPFX.Text
        configuracao.PasswordJKS = txtSenhaJKS.Text
        configuracao.PathJava = txtPathJava.Text
        configuracao.Output = HelperJKS.DefinirOutputNamePadraoJKS(txtPathPFX.Text)

        Return configuracao
    End Function

    Private Sub procurarPFX()
        Try
            Dim pathPFX As String = HelperJKS.SelecionarArquivoPFX

            ' A blank or cancelled selection keeps the current path. The same applies to the Java
            ' folder.
            If Not String.IsNullOrWhiteSpace(pathPFX) Then
                txtPathPFX.Text = pathPFX
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' When an alias is found, the JKS password is prefilled with the PFX password. A blank result
    ''' clears the alias but leaves the JKS password untouched.
    ''' </summary>
    Private Sub carregarAlias()
        Try
            Dim leiaAlias As String = Me.GeradorJKS.ObterAliasPFX(txtPathPFX.Text, txtSenhaPFX.Text)

            If Not String.IsNullOrWhiteSpace(leiaAlias) Then
                txtAliasPFX.Text = leiaAlias
                txtSenhaJKS.Text = txtSenhaPFX.Text
            Else
                txtAliasPFX.Text = String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub procurarJavaFolder()
        Try
            Dim leiaJavaFolder As String = HelperJKS.SelecionarJavaFolder

            If Not String.IsNullOrWhiteSpace(leiaJavaFolder) Then
                txtPathJava.Text = leiaJavaFolder
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub gerarJSK()
        Try
            Dim configuracao As JKSConfiguracao = carregarConfiguracaoJKS()

            ' A blank output name skips generation silently, with no message.
            If Not String.IsNullOrWhiteSpace(configuracao.Output) Then
                ' When GerarJKS returns False, nothing is shown and txtOutputJKS keeps its
                ' previous value.
                If Me.GeradorJKS.GerarJKS(configuracao) Then
                    txtOutputJKS.Text = configuracao.Output
                    MsgBox("JKS gerado com sucesso.", MsgBoxStyle.Information)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

#End Region

#Region " Eventos "

    Private Sub btnMenuGerarJSK_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGerarJKS.ItemClick
        gerarJSK()
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

    Private Sub btnProcurarPFX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcurarPFX.Click
        procurarPFX()
    End Sub

    Private Sub btnCarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarregar.Click
        carregarAlias()
    End Sub

    Private Sub btnProcurarJavaFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcurarJavaFolder.Click
        procurarJavaFolder()
    End Sub

#End Region

End Class
