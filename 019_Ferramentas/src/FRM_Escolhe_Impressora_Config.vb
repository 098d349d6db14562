' Lets the user pick a printer from a combo box, then writes a printer configuration string and a
' test job for that printer through Frm_FuncoesFerramentas.ComCLS. Load registers a DevExpress
' skin assembly and selects the first combo entry. Enter in the combo or the continue bar button
' runs Continua, while Escape or the end bar button runs FechaTela. Both paths close the form, but
' only FechaTela first clears the store array held by Frm_FuncoesFerramentas.
Imports Util.Recursos
Imports Util.Recursos.Tema
Imports Util.Posicao
Imports Util.FuncoesTeclas
Imports Util.Acesso
Imports DevExpress.XtraBars

Public Class FRM_Escolhe_Impressora_Config

    Dim PodeFechar As Boolean

    Private UsarFuncoesInternet As New ClassesMisterChefNet.ClassesInternet


    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' PageLoad reports its own error before returning False, so here the form only needs
            ' to close.
            If Not PageLoad() Then
                Me.Close()
            End If
        Catch t As Exception
        End Try

    End Sub


    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Names this screen and program in shared error-context fields before the first step
            ' that can throw.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Escolhe impressora"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Ferramentas"


            ' Preselects the first printer entry. If this throws, the catch below reports and logs
            ' the message, PageLoad returns False, and Load closes the form.
            CbImpressoraSelecionada.SelectedIndex = 0
            Return True

        Catch s As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(s.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(s.Message)
        End Try

    End Function


    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Call FechaTela()

        Catch t As Exception
        End Try

    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                Call FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch t As Exception
        End Try

    End Sub

    Private Sub FechaTela()
        Try

            ' Clears the shared store array before closing. Continua closes the form without doing
            ' this.
            Call Frm_FuncoesFerramentas.ZeraArrayLoja()
            Me.Close()
        Catch s As Exception
        End Try

    End Sub


    Private Sub PbMenuContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Call Continua()

        Catch s As Exception
        End Try

    End Sub


    Private Function Continua() As Boolean
        Continua = False
        Try

            Dim Texto$
            ' The AtivarCorte flag chooses between two command strings. Both start with the same
            ' two control bytes and differ only in a few later positions.
            If Not Frm_FuncoesFerramentas.AtivarCorte Then
                Texto$ = Chr(27) & Chr(228) & "xxxxxx00xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Else
                Texto$ = Chr(27) & Chr(228) & "xxxxxx01xxxxxxxxxxxxxxxxxxxxxxxxx05xxxxx"
            End If
            ' Both ComCLS calls pass the combo's text as the printer name, the fixed ini path and
            ' this terminal's number. A failure shows a message but does not stop the next step.
            If Not Frm_FuncoesFerramentas.ComCLS.EnviaConfigImpressora(Texto$, CbImpressoraSelecionada.Text, "c:\ms\misterchefnet\misterchefnet.ini", ClassesMisterChefNet.Configuracoes.Config.TerminalNumero) Then
                MsgBox("Erro ao criar arquivo de configuração", MsgBoxStyle.Critical, "Ferramentas")
            End If

            ' The test job is sent even when the configuration write failed, and the form closes
            ' either way.
            If Not Frm_FuncoesFerramentas.ComCLS.TesteImpressora("1", CbImpressoraSelecionada.Text, "c:\ms\misterchefnet\misterchefnet.ini", ClassesMisterChefNet.Configuracoes.Config.TerminalNumero, "") Then
                MsgBox("Erro ao criar arquivo de teste", MsgBoxStyle.Critical, "Ferramentas")
            End If


            Me.Close()

            Return True


        Catch s As Exception
        End Try
    End Function


    Private Sub CbImpressoraSelecionada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbImpressoraSelecionada.Click
    End Sub

    Private Sub CbImpressoraSelecionada_KeyDown(sender As Object, e As KeyEventArgs) Handles CbImpressoraSelecionada.KeyDown
        ' Enter in the combo runs the same path as the continue button.
        If e.KeyCode = Keys.Enter Then
            Call Continua()
        End If
    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            Call FechaTela()

        Catch t As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to btnContinua; any exception raised through
    ''' Continua is ignored here.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContinua.ItemClick
        Try

            Call Continua()

        Catch t As Exception
        End Try
    End Sub


End Class
