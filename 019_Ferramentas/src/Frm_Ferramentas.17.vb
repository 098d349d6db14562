Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

''' <summary>
''' Os itens de menu que não tinham tratamento: importações (Colibri, Snack, Excel), impressoras,
''' Daruma, ECF, Web Service, Peltebex, bloqueio de telas e utilitários.
''' </summary>
Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

#Region "Importar"
    Private Sub btnMenuColibriDOSClientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuColibriDOSClientes.ItemClick
        Try
            ImportaClientesColibriDOS()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuColibriWindowsClientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuColibriWindowsClientes.ItemClick
        Try
            ImportaClientesColibriWin()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuColibriWindowsGrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuColibriWindowsGrupo.ItemClick
        Try
            ImportaGruposColibriWin()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuColibriWindowsProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuColibriWindowsProdutos.ItemClick
        Try
            ImportaProdutosColibriWin()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuColibriWindowsUnidades_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuColibriWindowsUnidades.ItemClick
        Try
            ImportaUnidadesColibriWin()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuSnackImportar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSnackImportar.ItemClick
        Try
            ImportaProdutosSnack()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExcelProdutoBaixaPlanilha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcelProdutoBaixaPlanilha.ItemClick
        Try
            PanilhaZerada()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExcelProdutoImportarPlanilha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcelProdutoImportarPlanilha.ItemClick
        Try
            PanilhaImporta()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Impressoras, Daruma e ECF"
    Private Sub btnMenuImpressorasCodigos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImpressorasCodigos.ItemClick
        Try
            CaracteresImpressoras()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Corte DS 600: a tela de impressora envia à Daruma escolhida a configuração com o corte
    ''' ligado (AtivarCorte) ou desligado.
    ''' </summary>
    Private Sub btnMenuDarumaCorte_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDarumaCorteAtivar.ItemClick, btnMenuDarumaCorteDesativar.ItemClick
        Try
            AtivarCorte = (e.Item Is btnMenuDarumaCorteAtivar)
            Dim frm As New FRM_Escolhe_Impressora_Config
            frm.ShowDialog()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Zera o nº de série gravado no arquivo de segurança do ECF (mantém o grande total), para que
    ''' o próximo ECF conectado seja gravado.
    ''' </summary>
    Private Sub btnMenuECFZerarSerie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuECFZerarSerie.ItemClick
        Try
            If MontaMsgBoxLocal("Zerar o nº de série do ECF gravado neste computador?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Sub
            ComCLS.CapturaSerieECF(False)
            If ComCLS.WriteFileIO(Config.arqECFseg, ComCLS.GeraTextoECFSeguranca("", Config.ConfigGrandeECF, ComCLS.GeraMD5AnexoIII()), True) Then
                MontaMsgBoxLocal("Nº de série do ECF zerado !", 1, "Ferramentas.net")
            Else
                MontaMsgBoxLocal("Erro ao zerar o nº de série do ECF !", 3, "Ferramentas.net")
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "Web Service e Peltebex"
    ''' <summary>
    ''' Liga ou desliga o uso do Web Service ([Configurações Rede].[Usar Web Service], que
    ''' ConfiguracaoMrCHEF lê para Config.TemWEB).
    ''' </summary>
    Private Sub btnMenuWebservice_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuWebserviceAtiva.ItemClick, btnMenuWebserviceDesativa.ItemClick
        Try
            Dim Ativar As Boolean = (e.Item Is btnMenuWebserviceAtiva)
            Using Conexao As New SqlConnection(Config.ConexaoDadosLocal)
                Dim Comando As New SqlCommand("UPDATE [Configurações Rede] SET [Usar Web Service] = @Usar", Conexao)
                Comando.Parameters.AddWithValue("@Usar", Ativar)
                Conexao.Open()
                Comando.ExecuteNonQuery()
            End Using
            Config.TemWEB = Ativar
            MontaMsgBoxLocal("Web Service " & If(Ativar, "ativado", "desativado") & " !", 1, "Ferramentas.net")
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Liga ou desliga o Peltebex no INI ([Dados do Cliente] Peltebex), que mostra o ajuste de
    ''' produtos Peltebex.
    ''' </summary>
    Private Sub btnMenuPeltebex_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuPeltebexAtiva.ItemClick, btnMenuPeltebexDesativa.ItemClick
        Try
            Dim Ativar As Boolean = (e.Item Is btnMenuPeltebexAtiva)
            ComCLS.WriteFileINI("Dados do Cliente", "Peltebex", If(Ativar, "1", "0"), "C:\Ms\MisterChefNet\Misterchefnet.ini")
            btnMenuManutencaoAjustaProdutoPeltebex.Visibility = If(Ativar, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            MontaMsgBoxLocal("Peltebex " & If(Ativar, "ativado", "desativado") & " !", 1, "Ferramentas.net")
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "Telas"
    ''' <summary>
    ''' Bloqueia ou desbloqueia uma tela pelo seu campo [Bloqueia ...] de [Configurações Controles].
    ''' </summary>
    Private Function BloqueiaTela(ByVal Campo As String, ByVal Bloquear As Boolean) As Boolean
        BloqueiaTela = False
        Try
            Using Conexao As New SqlConnection(Config.ConexaoDados)
                Dim Comando As New SqlCommand("UPDATE [Configurações Controles] SET [" & Campo & "] = @Bloquear", Conexao)
                Comando.Parameters.AddWithValue("@Bloquear", If(Bloquear, 1, 0))
                Conexao.Open()
                Comando.ExecuteNonQuery()
            End Using
            MontaMsgBoxLocal("Tela " & If(Bloquear, "bloqueada", "desbloqueada") & " !", 1, "Ferramentas.net")
            BloqueiaTela = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub btnMenuTelaProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaProdutosBloquear.ItemClick, btnMenuTelaProdutosDesbloquear.ItemClick
        BloqueiaTela("Bloqueia Produto", e.Item Is btnMenuTelaProdutosBloquear)
    End Sub

    Private Sub btnMenuTelaComposicoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaComposicoesBloquea.ItemClick, btnMenuTelaComposicoesDesbloquear.ItemClick
        BloqueiaTela("Bloqueia Composição", e.Item Is btnMenuTelaComposicoesBloquea)
    End Sub

    Private Sub btnMenuTelaAlmoxarifadoMotivo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaAlmoxarifadoMotivoBloquear.ItemClick, btnMenuTelaAlmoxarifadoMotivoDesbloquear.ItemClick
        BloqueiaTela("Bloqueia Motivo Almoxarifado", e.Item Is btnMenuTelaAlmoxarifadoMotivoBloquear)
    End Sub

    Private Sub btnMenuTelaEspecial_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaEspecialBloquear.ItemClick, btnMenuTelaEspecialDesbloquear.ItemClick
        BloqueiaTela("Bloqueia Especial", e.Item Is btnMenuTelaEspecialBloquear)
    End Sub

    Private Sub btnMenuTelaUnidades_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaUnidadesBloquear.ItemClick, btnMenuTelaUnidadesDesbloquear.ItemClick
        BloqueiaTela("Bloqueia Unidades", e.Item Is btnMenuTelaUnidadesBloquear)
    End Sub
#End Region

#Region "Utilitários"
    Private Sub btnMenuUtilCadastroUnidade_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuUtilCadastroUnidade.ItemClick
        Try
            unidadeCadastro()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Encerra os programas do sistema abertos neste computador.
    ''' </summary>
    Private Sub btnMenuUtilEncerraAplicativos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuUtilEncerraAplicativos.ItemClick
        Try
            If MontaMsgBoxLocal("Encerrar os aplicativos do sistema abertos neste computador?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Sub
            For Each Aplicativo As String In New String() {"MisterChefNet", "MisterChefNetPrincipal", "Configuracoes", "GerenciadordeECF", "Gerenciador de Impressao", "Monitor"}
                If Not FechaAplicativos(Aplicativo) Then Exit Sub
            Next
            MontaMsgBoxLocal("Aplicativos encerrados !", 1, "Ferramentas.net")
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Supervisor de Conteúdo do Internet Explorer (chave Policies\Ratings): Remover guarda a chave
    ''' em "Ratings Ferramentas" e a apaga; Restaurar a devolve.
    ''' </summary>
    Private Sub btnMenuUtilSupervidorConteudo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuUtilSupervidorConteudoRemover.ItemClick, btnMenuUtilSupervidorConteudoRestaurar.ItemClick
        Try
            Dim Remover As Boolean = (e.Item Is btnMenuUtilSupervidorConteudoRemover)
            Dim Politicas As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies")
            Dim Origem As String = If(Remover, "Ratings", "Ratings Ferramentas")
            Dim Destino As String = If(Remover, "Ratings Ferramentas", "Ratings")
            Dim ChaveOrigem As RegistryKey = Politicas.OpenSubKey(Origem)
            If ChaveOrigem Is Nothing Then
                MontaMsgBoxLocal(If(Remover, "Supervisor de Conteúdo não está ativo !", "Não há Supervisor de Conteúdo removido para restaurar !"), 2, "Ferramentas.net")
                Exit Sub
            End If
            Dim ChaveDestino As RegistryKey = Politicas.CreateSubKey(Destino)
            For Each Nome As String In ChaveOrigem.GetValueNames()
                ChaveDestino.SetValue(Nome, ChaveOrigem.GetValue(Nome), ChaveOrigem.GetValueKind(Nome))
            Next
            ChaveDestino.Close()
            ChaveOrigem.Close()
            Politicas.DeleteSubKeyTree(Origem)
            Politicas.Close()
            MontaMsgBoxLocal("Supervisor de Conteúdo " & If(Remover, "removido", "restaurado") & " !", 1, "Ferramentas.net")
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

End Class
