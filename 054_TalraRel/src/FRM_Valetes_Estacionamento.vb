''' <summary>
''' Collects a prism number and a vehicle plate and passes them to a valet print routine. Loading
''' registers a DevExpress skin assembly, then PageLoad sets the shared error-report context and
''' clears the fields; the form closes if that setup reports failure. Pressing Enter in the plate
''' box or using the continue menu item runs FinalizaEscolha, which checks the prism and then the
''' plate, prints, and closes the form only after a successful print. The cancel item clears both
''' fields, while Escape and the finish item close the form.
''' </summary>
Public Class FRM_Valetes_Estacionamento

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            'Se ao ler o load o user n tiver permissão para acessar então sai da tela.
            If PageLoad(False) = False Then
                ' PageLoad returns False only when its own Try caught an exception, because its
                ' normal path ends by setting True.
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean
        PageLoad = False
        Try
            ' These shared values are set first so that any error reported afterwards is tagged
            ' with this screen and program.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Servico Valetes Estacionamento"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            LimpaCampos()
            PageLoad = True
        Catch ex As Exception
            ' The error is both shown and logged, and the function keeps the False it set on
            ' entry.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub LimpaCampos()
        Try
            txtPrisma.Text = ""
            txtPlaca.Text = ""
            ' Focus goes back to the prism field, the first one FinalizaEscolha checks.
            txtPrisma.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtPlaca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlaca.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaEscolha()
                ' Handled is set to False, so the Enter key is not marked as consumed even though
                ' the form may already have been closed.
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function FinalizaEscolha() As Boolean
        FinalizaEscolha = False
        Try
            ' The checks run in order: prism, then plate, then printing. The first failure shows a
            ' message and returns False, leaving the form open with the typed values kept.
            If txtPrisma.Text = "" Then
                MontaMsgBox("Coloque o número do prisma!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtPrisma.Focus()
                Exit Function
            ElseIf txtPlaca.Text = "" Then
                MontaMsgBox("Coloque a placa do veículo!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtPlaca.Focus()
                Exit Function
            ElseIf Not (ComCLS.ImprimeValetesEstacionamento(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "VALETES", "c:\ms\misterchefnet\misterchefnet.ini", txtPrisma.Text, txtPlaca.Text)) Then
                MontaMsgBox("Erro ao gerar impresso de valetes!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            ' The form closes only after a successful print, and the function then returns True.
            Me.Close()
            FinalizaEscolha = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinua.ItemClick
        Try
            FinalizaEscolha()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCancela_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela.ItemClick
        Try
            ' Cancel only clears the fields and keeps the form open, unlike btnFim, which closes
            ' it.
            LimpaCampos()
        Catch ex As Exception
        End Try
    End Sub
End Class
