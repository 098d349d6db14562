' Menu item handlers for the tools form, each forwarding a click to a helper, a single database
' update or a modal dialog. The fiscal printer items pass a model string and the configured port
' to UsarECF.AlteraHoraVeraoECF, or call form-level helpers, inside a Try that turns any exception
' into a critical message box. The gross sales check items write one flag to the local peripherals
' configuration table and pick their message from the Boolean that QueryExecuteBD returns. The
' fiscal document items open dialogs modally or call HelperJKS directly, without a Try block.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.BancoDados
Imports ClassesSelleRioNet.CrossCutting
Imports TorneVan
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.BancoDados.ColecaoCadastros
Imports ClassesSelleRioNet.BancoDados.Util


Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes 1 to ProgramaHoraVeraoDARUMA, while the matching unprogram handler passes 0, so the
    ''' shared helper takes its whole behaviour from that single argument.
    ''' </summary>
    Private Sub btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar.ItemClick

        ' Any exception thrown by the helper is shown as a critical message box here, so the click
        ' handler itself never lets an error escape.
        Try

            ProgramaHoraVeraoDARUMA(1)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try

    End Sub

    Private Sub MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar.ItemClick

        Try

            ' Same helper as the programming item, called with 0 instead of 1.
            ProgramaHoraVeraoDARUMA(0)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try

    End Sub

    Private Sub btnMenuECFAjustaHoraVeraoSweda_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFAjustaHoraVeraoSweda.ItemClick

        Try

            ' The model string selects the device branch inside AlteraHoraVeraoECF and the port
            ' comes from the loaded configuration; each of the three model handlers passes True as
            ' the third argument.
            UsarECF.AlteraHoraVeraoECF("SWEDA MFD", Config.Config_Perifericos_PortaECF, True)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try


    End Sub

    Private Sub btnMenuECFValizaZAutomaticaLiberar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFValizaZAutomaticaLiberar.ItemClick

        Try

            ' Takes no arguments, so whatever it changes is decided inside the form-level helper;
            ' its failures reach the user only through the catch below.
            ValidaZEmAutoLibera()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try

    End Sub

    Private Sub btnMenuECFAjustaHoraVeraoEpson_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFAjustaHoraVeraoEpson.ItemClick

        Try

            UsarECF.AlteraHoraVeraoECF("EPSON", Config.Config_Perifericos_PortaECF, True)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try


    End Sub

    Private Sub btnMenuECFAjustaHoraVeraoElgin_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFAjustaHoraVeraoElgin.ItemClick

        Try

            UsarECF.AlteraHoraVeraoECF("ELGIN LOGGER", Config.Config_Perifericos_PortaECF, True)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try

    End Sub

    Private Sub btnMenuECFVBAtivar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFVBAtivar.ItemClick

        Try

            ' The UPDATE has no WHERE clause, so every row of the peripherals configuration table
            ' gets the flag set to 1. A False return shows the update error, while an exception
            ' goes to the catch instead.
            If DBUtil.QueryExecuteBD( _
          Config.ConexaoDadosLocal, _
          "UPDATE [Configurações Periféricos] SET [Checar Venda Bruta] = 1", False, True, _
          False) Then

                MsgBox("Checagem de venda bruta ATIVADA !", vbInformation, "Ferramentas.net")

            Else

                MsgBox("Erro ao atualizar banco de configurações !", vbCritical, "Ferramentas.net")

            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try


    End Sub

    Private Sub btnMenuECFConfiguraAvancoLinhaBematech_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFConfiguraAvancoLinhaBematech.ItemClick

        Try

            ' The model name string is the only input, so adding another model means adding a
            ' handler that passes a different name.
            ConfiguraLinhaECF("BEMATECH")

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try


    End Sub

    Private Sub btnMenuECFVBDesativar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFVBDesativar.ItemClick

        Try

            ' Mirror of the activation handler, writing 0 to every row with the same call
            ' arguments.
            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "UPDATE [Configurações Periféricos] SET [Checar Venda Bruta] = 0", False, True, _
            False) Then

                MsgBox("Checagem de venda bruta DESATIVADA !", vbInformation, "Ferramentas.net")

            Else

                MsgBox("Erro ao atualizar banco de configurações !", vbCritical, "Ferramentas.net")

            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try

    End Sub

    Private Sub btnMenuPeltebexConfigurarImposto_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuPeltebexConfigurarImposto.ItemClick

        ' ShowDialog blocks this form until the tax registration form closes.
        Dim frm As New Frm_CadastroImposto
        frm.ShowDialog()

    End Sub

    Private Sub btnMenuNFCeJKSModoRapido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNFCeJKSModoRapido.ItemClick

        ' Unlike the printer handlers this call has no Try, so an exception raised by
        ' GerarJKSModoRapido is not caught in this method.
        HelperJKS.GerarJKSModoRapido()

    End Sub

    Private Sub btnMenuNFCeJKSModoAvancado_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNFCeJKSModoAvancado.ItemClick

        ' The advanced mode form runs modally, so the menu cannot be used again until it closes.
        Dim frmJKS = New Frm_JKS_Modo_Avancado
        frmJKS.ShowDialog()

    End Sub

    Private Sub btnMenuNFCeAlterarAmbiente_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNFCeAlterarAmbiente.ItemClick

        ' Opened modally; the environment choice is made and kept by that form, not by this
        ' handler.
        Dim frmConfiguracao_Ambiente_FiscalManager = New Frm_Configuracao_Ambiente_FiscalManager
        frmConfiguracao_Ambiente_FiscalManager.ShowDialog()

    End Sub

    Private Sub btnMenuNFCeAlterarModoContingencia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNFCeAlterarModoContingencia.ItemClick

        ' Opened modally in the same way, with no result read back here.
        Dim frmConfiguracao_Configuracao_Modo_Contingencia_FiscalManager = New Frm_Configuracao_Modo_Contingencia_FiscalManager
        frmConfiguracao_Configuracao_Modo_Contingencia_FiscalManager.ShowDialog()

    End Sub

End Class
