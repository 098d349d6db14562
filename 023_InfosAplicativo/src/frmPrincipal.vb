' Loading the form has claProcessosPAF, given this form's ClasseFuncoesGerais instance, compute
' MD5 sums into three strings. Two of those sums are written back through ComCls, two
' configuration calls follow, and then the display boxes are filled from module-level paf_ values
' and the configured version text. If anything in that sequence throws, the error is logged and
' the form closes, so the boxes are filled only when every earlier step succeeds.
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.basPrincipal
Imports ProcPAF

Public Class frmPrincipal
    Dim ComCls As New ClasseFuncoesGerais
    Dim cProcessosPAF As New claProcessosPAF

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call frmClose()
    End Sub

    Private Sub frmClose()
        Me.Close()
    End Sub

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strMD5All As String = String.Empty
        Dim strMD5AllArquivoAux As String = String.Empty
        Dim strMD5AllConfiguracoes As String = String.Empty

        Try

            'Acertamos a classe do PAF
            cProcessosPAF.ComCLS = ComCls

            'Gera o MD5 Sum
            cProcessosPAF.GeraMD5All(strMD5All, strMD5AllArquivoAux, strMD5AllConfiguracoes)
            ' Only the auxiliary-file and configuration sums are stored; strMD5All is not written
            ' anywhere in this form.
            ComCls.GravaDadosArqAuxPAFECF(strMD5AllArquivoAux)
            ComCls.GravaDadosPAFECF(strMD5AllConfiguracoes)

            ComCls.ConfiguracaoMrCHEF(False, False)
            ComCls.AtualizaEcfSegVersao(True)

            Call Me.frmOpen()

        Catch ex As Exception
            ' The error is logged and the window is closed instead of showing designer text.
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
            Call frmClose()
        Finally
        End Try
    End Sub

    Private Sub RefreshFolder()
        Try
            Dim strAplicativo As String

            ' Dir with a pattern starts the listing, Dir() returns each next name and an empty
            ' string ends it; the names are not kept, and DoEvents lets the UI handle messages
            ' between calls.
            strAplicativo = Dir("C:\ms\SelleRioNet\*.*")
            Do While strAplicativo <> ""  ' Inicia o ciclo.

                ' Insere a próxima função Dir.
                Application.DoEvents()
                strAplicativo = Dir()  ' Continua verificando.
            Loop
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
        Finally
        End Try
    End Sub


    Private Sub frmOpen()
        'Configurações do PAF-ECF
        Me.txt_Laudo.Text = paf_laudo
        Me.txt_CNPJ.Text = paf_CNPJ
        Me.txt_Empresa.Text = paf_empresa
        Me.txt_Endereco.Text = paf_endereco
        Me.txt_Telefone.Text = paf_telefone
        Me.txt_Contato.Text = paf_contato
        Me.txt_NomeComercial.Text = paf_nome
        Me.txt_Versao.Text = Config.ConfigTextoVersao
        Me.txt_ArquivoExecutavel.Text = paf_aplicativo
        Me.txt_MD5.Text = paf_md5

    End Sub


End Class
