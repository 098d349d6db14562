' Handles the inventory form's menu actions: exporting the rows of GridView2 to an HTML or text
' report, and opening the stock, product, composition and group/subgroup registration screens.
' Before an export, the user may choose the inventory-count layout. The form is then switched with
' Dimensiona_Tela("INVENTARIO") and switched back with Dimensiona_Tela("CONTAGEM") once the export
' ends. A local flag records whether the switch happened, so the catch block can also switch back.
' Exceptions from the registration screens are caught and dropped, so a failure shows nothing to
' the user.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports ClassesMisterChefNet.ClassesMisterChefNet
Imports RenroNex
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.NFC_e
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ClassesMisterChefNet.Tabelas
Imports System.Windows
Imports DevExpress.XtraPrintingLinks
Imports ClassesMisterChefNet.Relatorios

Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Dim Contador As Boolean = False
        Try
            ' An empty grid stops here, before any prompt or layout change, so there is nothing to
            ' restore.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para exportar !", vbExclamation, Config.paf_nome)
                Exit Sub
            End If

            Contador = False


            ' A Yes only sets the flag if the resize succeeds. A failed resize shows a warning,
            ' the export still runs, and the flag stays False, so no switch back is attempted.
            If MsgBox("Deseja exportar o relatório para contagem de inventário? ", vbQuestion + vbYesNo, Config.paf_nome) = vbYes Then
                If Dimensiona_Tela("INVENTARIO") = False Then
                    MsgBox("Erro ao dimensionar !", vbExclamation, Config.paf_nome)
                Else
                    Contador = True
                End If
            End If

            ' Runs whether or not the layout was switched, with the folder, default file name and
            ' dialog filter passed through as given.
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "Inventario.html", "Arquivos Texto (*.html)|*.html")


            If Contador = True Then
                If Dimensiona_Tela("CONTAGEM") = False Then
                    MsgBox("Erro ao dimensionar !", vbExclamation, Config.paf_nome)
                Else
                    ' If the restore call throws instead, the flag is still True, and the catch
                    ' block tries the restore once more.
                    Contador = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Config.paf_nome)
            ' Restores the counting layout when the export failed after the switch. Its result is
            ' not checked here, so a second failure stays silent.
            If Contador = True Then
                Dimensiona_Tela("CONTAGEM")
            End If
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Dim Contador As Boolean = False
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para exportar !", vbExclamation, Config.paf_nome)
                Exit Sub
            End If


            Contador = False

            ' Follows the same prompt, switch, export and restore sequence as the HTML export
            ' above.
            If MsgBox("Deseja exportar o relatório para contagem de inventário? ", vbQuestion + vbYesNo, Config.paf_nome) = vbYes Then
                If Dimensiona_Tela("INVENTARIO") = False Then
                    MsgBox("Erro ao dimensionar !", vbExclamation, Config.paf_nome)
                Else
                    Contador = True
                End If
            End If

            ' The last two arguments are an empty string and True. Their meaning is decided inside
            ' ExportaRelatoriosTXT.
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "Inventario.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            If Contador = True Then
                If Dimensiona_Tela("CONTAGEM") = False Then
                    MsgBox("Erro ao dimensionar !", vbExclamation, Config.paf_nome)
                Else
                    Contador = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Config.paf_nome)
            ' As in the HTML handler, only a successful earlier switch triggers this restore.
            If Contador = True Then
                Dimensiona_Tela("CONTAGEM")
            End If
        End Try
    End Sub

    Private Sub btnMenuCadastroLojas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub btnMenuCadastroEstoque_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroEstoque.ItemClick
        Try
            ' Any exception from opening the screen is swallowed by the empty catch.
            TelaCadastroEstoqueAuxiliar(False, Config.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroProdutos.ItemClick
        Try
            ' Passes False twice and empty strings for the five text arguments, alongside
            ' Config.TemWEB.
            TelaCadastroProdutos(False, Config.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroComposicoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroComposicoes.ItemClick
        Try
            ' Runs before the composition screen opens. If it throws, the screen is never opened
            ' and the error is ignored.
            CancelaTxtComposto()
            TelaCadastroComposicoes(False, Config.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroGrupoSubgrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroGrupoSubgrupo.ItemClick
        Try
            TelaCadastroGrupoSubgrupo(False, Config.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtGrupo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrupo.TextChanged

    End Sub

End Class
