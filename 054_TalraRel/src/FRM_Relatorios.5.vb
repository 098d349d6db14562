' Refreshes the report form's help panel as the user moves through the report grid, and opens
' reports from it. It also launches the automatic-debit report and the SPED generator behind
' access checks. Grid clicks and key presses refresh help through AtualizaAjuda, while a
' double-click or the Select menu item also runs SelecionaRelatorio. TelaGeradorSped saves the
' logged user, then the WEB flag, then switches the default store, and opens the SPED form. It
' then undoes those steps in reverse, tracking progress in a stage counter.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Controles.Formularios.dev
Imports MenuPAF.MenuPAF
Imports IntegracaoSocioTorcedor.FuncoesGlobais
Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

#Region "Controles de exibição de Help"

    Private Sub GridView2_Click(sender As Object, e As EventArgs) Handles GridView2.Click
        Try
            AtualizaAjuda()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyUp(sender As Object, e As KeyEventArgs) Handles GridView2.KeyUp
        Try
            AtualizaAjuda()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Paint fires repeatedly, so the Passou flag makes the first-row focus happen once, only after
    ''' the grid has rows, and later repaints leave the selection alone.
    ''' </summary>
    Private Sub FRM_Relatorios_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            If GridView2.RowCount <> 0 And Passou = False Then
                Passou = True
                GridControl1.Focus()
                GridView2.FocusedRowHandle = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_DoubleClick(sender As Object, e As EventArgs) Handles GridView2.DoubleClick
        Try
            AtualizaAjuda()
            SelecionaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuOperacoesSeleciona_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick
        Try
            AtualizaAjuda()
            SelecionaRelatorio()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Shows the automatic-debit report dialog only when the access confirmation passes; otherwise
    ''' nothing happens.
    ''' </summary>
    Private Function RelatorioDebitoAutomatico()
        If ComCLS.acessoConfirma("DÉBITO AUTOMÁTICO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, True) = True Then

            Dim f As New FRM_RelatorioDebitoAutomatico
            f.ShowDialog()

        End If


    End Function

    Public Function TelaGeradorSped(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaGeradorSped = False
        ' Etapa counts the applied stages (1 user saved, 2 WEB flag saved, 3 store switched) so
        ' the Catch block undoes exactly those.
        Dim Etapa As Integer = 0

        Try

            If UsuarioArmazenaLogado() = False Then
                TelaGeradorSped = False
                Exit Function
            End If
            Etapa = 1

            If PedeSenha = True Then
                If TelaPassword(False, "SPED", "Visualizar", True) = False Then
                    TelaGeradorSped = False
                    Exit Function
                End If

                If UsuarioTrocaLogado() = False Then
                    TelaGeradorSped = False
                    Exit Function
                End If
            End If
            ' On denial only the user is restored, and the function returns its initial False.
            If ComCLS.ChecaDireitoAcesso("SPED", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If


            If ValorTemOriginalWEB() = False Then
                TelaGeradorSped = False
                Exit Function
            End If
            Etapa = 2

            ' WebS is applied only after the original flag is saved, so VoltaTemOriginalWEB can
            ' put it back.
            Config.TemWEB = WebS
            If TrocaLojaPadrao() = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                TelaGeradorSped = False
                Exit Function
            End If
            Etapa = 3


            Dim F As New FRM_SPED
            F.ShowDialog()

            ' After the dialog closes, the store call runs again and the counter steps back down
            ' as each stage is undone.
            If TrocaLojaPadrao() = False Then
                TelaGeradorSped = False
                Exit Function
            End If
            Etapa = 2

            If VoltaTemOriginalWEB() = False Then
                TelaGeradorSped = False
                Exit Function
            End If
            Etapa = 1


            If VoltaUsuarioLogado() = False Then
                TelaGeradorSped = False
                Exit Function
            End If
            Etapa = 0
            TelaGeradorSped = True


        Catch e As Exception

            ClasseFuncoesGerais.MontaMsgErro(e.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(e.Message)

            ' Example: an exception inside FRM_SPED leaves Etapa at 3, so all three restores run,
            ' newest first; cleanup errors are swallowed.
            Try
                If Etapa >= 3 Then TrocaLojaPadrao()
                If Etapa >= 2 Then VoltaTemOriginalWEB()
                If Etapa >= 1 Then VoltaUsuarioLogado()
            Catch ex As Exception

            End Try

        End Try
    End Function


#End Region
End Class
