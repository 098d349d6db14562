' Menu item handlers for the main form, each opening a screen either directly through a Tela
' helper or after a named permission check with ComCLS.acessoConfirma, which shows "Acesso
' negado!" when refused. Sales and map handlers first write a mode string into the shared
' ComCLS.FrmVenda, and the form they open is created afterward, so that field must be set first.
' Two handlers do their own work: the quick backup backs up the local database and can then send a
' BACKUP DATABASE batch to the server, and the XML resend deletes sent-file records from a chosen
' date onward. Config supplies the user code and guid, the connection data and the title used in
' every message box.
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Xml
Imports System.IO
Imports System.Drawing.Printing
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.Util
Imports Util

Partial Public Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

#Region "AcessoRapido"

    ''' <summary>
    ''' Permission is checked before TelaImportaFechamento runs, using the same flag pattern (0, 0,
    ''' 0, 1, False) as most checked handlers in this file.
    ''' </summary>
    Private Sub btnMenuReceberImportarCaixas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReceberImportarCaixas.ItemClick
        ' RECEBER FECHAMENTOS DE CAIXA
        If ComCLS.acessoConfirma("RECEBER FECHAMENTOS DE CAIXA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            TelaImportaFechamento(False)
        Else
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If
    End Sub

    Private Sub btnMenuConfiguracoes_Geral_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfiguracoes_Geral.ItemClick
        ' configuração geral
        TelaConfiguracoesGeral()

        ' The configuration is reloaded only after the settings screen returns, so the reload
        ' reads what the user saved there; a False result only shows an error and leaves the form
        ' as it is.
        If Not ComCLS.ConfiguracaoMrCHEF(False, False) Then
            MsgBox("Erro ao carregar as configurações!", MsgBoxStyle.Critical, Config.paf_nome)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Opens a new calendar form modally only when the permission is granted, and the Exit Sub
    ''' calls in both branches end the handler either way.
    ''' </summary>
    Private Sub btnMenuRelatoriosCalendarioAniversarios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRelatoriosCalendarioAniversarios.ItemClick
        ' RELATORIO DE ANIVERSÁRIANTES
        If Not ComCLS.acessoConfirma("CALENDÁRIO DE ANIVERSÁRIOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            Dim frm As New FRM_Calendario_Aniversarios
            frm.ShowDialog()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' No permission check is made here, unlike the other report entries that open a form directly.
    ''' </summary>
    Private Sub btnMenuRelatoriosMalaDireta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRelatoriosMalaDireta.ItemClick
        ' RELATORIOS DE MALA DIRETA
        Dim frm As New FRM_Mala_Direta_Seleciona
        frm.ShowDialog()
    End Sub

    Private Sub btnMenuRelatoriosDescritivos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRelatoriosDescritivos.ItemClick
        ' RELATORIOS DESCRITIVO
        TelaRelatoriosDescritivos(False, Config.TemWEB)

    End Sub

    ''' <summary>
    ''' CotacaoSimples is set to False before ShowDialog, so the flag is already in place when the
    ''' form is shown.
    ''' </summary>
    Private Sub btnMenuProdutoCotacaoCompras_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoCotacaoCompras.ItemClick
        ' COTACAO DE PREÇOS
        If Not ComCLS.acessoConfirma("COTAÇÃO DE PREÇO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            Dim frm As New FRM_Cotacao_Preco
            frm.CotacaoSimples = False
            frm.ShowDialog()
            Exit Sub
        End If
    End Sub

    Private Sub btnMenuProdutoEntradaMercadoria_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoEntradaMercadoria.ItemClick
        ' ENTRADA DE MERCADORIA
        If Not ComCLS.acessoConfirma("ENTRADA DE MERCADORIAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            ' Unlike the other handlers, this one shows the VB default instance of FRM_Compras
            ' instead of creating a new form with New.
            FRM_Compras.ShowDialog()
            Exit Sub
        End If

    End Sub

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        ' btnFim
        Me.Close()
    End Sub

    Private Sub btnMenuConfiguracoes_Lojas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfiguracoes_Lojas.ItemClick
        ' configuração geral de loja
        If Not ComCLS.acessoConfirma("PERMITIR TROCAR DE LOJA", Config.ConfigUsuarioCodigo, "", 0, 1, 0, 0, True) Then
            Exit Sub
        Else
            ' The choice made in the picker is read back from the shared ComCLS.Retorno1, and an
            ' empty string there means no store was chosen, so nothing changes.
            TelaEscolheItem("Loja", Me.btnTeste, "", True, "", "")

            If Not ComCLS.Retorno1 = "" Then

                lojaEscolhida()

                ' The status label is rebuilt only after lojaEscolhida has run, so it shows
                ' ComCLS.ConfigLojaPadraoTexto as it stands after that call.
                Me.lblBarraLojaEscolhida.Text = Meio("Loja Selecionada: " & ComCLS.ConfigLojaPadraoTexto, 1, 40)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The argument here is the upper-case "MESA", while the sales handlers below write "Mesa" into
    ''' ComCLS.FrmVenda.
    ''' </summary>
    Private Sub btnMenuLiberar_Mesa_Cartao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLiberar_Mesa_Cartao.ItemClick
        ' MENU VENDAS NUMERO TRAVADO
        LiberaNumeroTravado("MESA")
    End Sub

    Private Sub btnMenuLicencas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLicencas.ItemClick
        ' MENU LICENCAS
        TelaLicenca()
    End Sub


#End Region

#Region "Cadastro"

    Private Sub btnMenuCadastroComposicoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroComposicoes.ItemClick
        ' CADASTRO DE COMPOSICOES FICHA TÉCNICA
        CompostoProdutoLOAD = VazioTxt
        TelaCadastroComposicoes(False, Config.TemWEB)

    End Sub

    Private Sub btnMenuProdutoInventario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoInventario.ItemClick
        'INVENTARIO
        TelaInventario(False)
    End Sub


#End Region

#Region "Vendas"

    ' MENUS VENDA ON-LINE
    Private Sub btnMenuVendasOnLineMesa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVendasOnLineMesa.ItemClick
        ' VENDAS ON-LINE MESA
        If Not ComCLS.acessoConfirma("VENDAS ON LINE", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            ' The three on-line sales handlers differ only in this string ("Mesa", "Cartão" or
            ' "Balcão"). All three open the same FRM_Visualiza_Vendas_OnLine, which is created
            ' after the shared mode is set.
            ComCLS.FrmVenda = "Mesa"
            Dim frm As New FRM_Visualiza_Vendas_OnLine
            frm.ShowDialog()
        End If
    End Sub

    Private Sub btnMenuVendasOnLineCartao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVendasOnLineCartao.ItemClick
        ' VENDAS ON-LINE CARTAO
        If Not ComCLS.acessoConfirma("VENDAS ON LINE", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            ComCLS.FrmVenda = "Cartão"
            Dim frm As New FRM_Visualiza_Vendas_OnLine
            frm.ShowDialog()
        End If
    End Sub

    Private Sub btnMenuVendasOnLineBalcao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVendasOnLineBalcao.ItemClick
        ' VENDAS ON-LINE BALCÃO
        If Not ComCLS.acessoConfirma("VENDAS ON LINE", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            ComCLS.FrmVenda = "Balcão"
            Dim frm As New FRM_Visualiza_Vendas_OnLine
            frm.ShowDialog()
        End If
    End Sub


#End Region

#Region "Financeiro"

    Private Sub btnMenuCalendarioContas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCalendarioContas.ItemClick
        ' CALENDARIO DE CONTAS A PAGAR

        If Not ComCLS.acessoConfirma("CALENDÁRIO CONTAS A PAGAR", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            Dim frm As New FRM_Calendario_Contas
            frm.ShowDialog()
            Exit Sub
        End If

    End Sub

    Private Sub btnMenuVisualizaCupons_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaCupons.ItemClick
        ' MOVIMENTO DE CUPONS 
        TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)
    End Sub

#End Region

#Region "Opções Fiscais"

    Private Sub btnMenuCadastroCFOP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroCFOP.ItemClick
        ' CFOP
        TelaCadastroCFOP(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroCST_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroCST.ItemClick
        ' CST
        TelaCadastroCST(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroContasFinanceiras_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroContasFinanceiras.ItemClick
        ' CONTAS FINANCEIRAS
        TelaCadastroContasFinanceiras(False, Config.TemWEB)
    End Sub

#End Region

#Region "Estoque"

    Private Sub btnMenuCadastroEstoque_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroEstoque.ItemClick
        ' tela de estoques auxiliares
        TelaCadastroEstoqueAuxiliar(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuProdutoTransferenciaEstoques_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoTransferenciaEstoques.ItemClick
        ' TRANSFERENCIA DE ENTRE ESTOQUES
        If Not ComCLS.acessoConfirma("TRANSFERÊNCIA ENTRE ESTOQUES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            Dim frm As New FRM_Transferencia_Estoques
            frm.ShowDialog()
            Exit Sub
        End If
    End Sub

    Private Sub btnMenuReceberImportarTabelaPreco_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReceberImportarTabelaPreco.ItemClick
        ' MENU RECEBER PRODUTOS
        TelaImportaProduto(False)
    End Sub

    Private Sub btnMenuEnviarCadastroClientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarCadastroClientes.ItemClick
        ' CADASTRO DE CLIENTES
        TelaExportaCliente()
    End Sub


    Private Sub btnMenuProdutoProducao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoProducao.ItemClick
        ' TELA DE CONSULTA DOS PRODUTOS PRODUZIDOS
        If Not ComCLS.acessoConfirma("PRODUÇÃO DE PRODUTOS COMPOSTOS E PROCESSADOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        Else
            Dim frm As New FRM_Producao_Compostos
            frm.ShowDialog()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds and runs an EXECUTE of Controle_Acesso_Update. The arguments go in the order old
    ''' operator, terminal, new operator, which differs from this function's own parameter order
    ''' (new, terminal, old). For example, a call with ("B", "T1", "A") sends A, T1, B, each
    ''' formatted by Numero.banco.
    ''' </summary>
    Private Function ControleAcessoUpdate(ByVal novoOperador As String, terminal As String, velhoOperador As String) As Boolean
        ' alterar guid do banco de dados.
        Dim sqlCMD As String, obj As Banco
        Try

            ' sqlCMD starts as Nothing, and VB string concatenation treats Nothing as an empty
            ' string, so the first append yields just the EXECUTE text.
            sqlCMD = sqlCMD & "Execute Controle_Acesso_Update "
            sqlCMD = sqlCMD & Numero.banco(velhoOperador, False)
            sqlCMD = sqlCMD & "," & Numero.banco(terminal, False)
            sqlCMD = sqlCMD & "," & Numero.banco(novoOperador, False)

            obj = New Banco(Config.ConexaoDados)
            obj.execute(sqlCMD, False)
            ' True is returned only when execute finishes without throwing. On an exception the
            ' message is shown and the function returns its default value, False.
            ControleAcessoUpdate = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnMenuProdutoTransferenciaEstoqueLojas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoTransferenciaEstoqueLojas.ItemClick
        TelaTransferenciaEstoqueLojas(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuProdutoAlmoxarifado_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoAlmoxarifado.ItemClick
        ' TELA DE SAIDA ALMOXARIFADO
        TelaSaidaAlmoxarifado(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroTerminais_Estoque_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroTerminais_Estoque.ItemClick
        TelaCadastroTerminaisEstoque(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuProdutoEtiquetasCodigoBarras_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoEtiquetasCodigoBarras.ItemClick
        ' Gerador de Etiquetas e calculo de preço
        TelaEtiquetasCodigoBarras(False, Config.TemWEB)
    End Sub

#End Region

#Region "Entregas"

    ''' <summary>
    ''' The mesa map form gets its data through an explicit PageLoad call before it is shown
    ''' modally, after FrmVenda has been set to "Mesa".
    ''' </summary>
    Private Sub btnMenuMapa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapa.ItemClick
        ComCLS.FrmVenda = "Mesa"
        Dim frm As New FRM_Vendas_Mapa_Mesas
        frm.PageLoad()
        frm.ShowDialog()
        Exit Sub
    End Sub

    ''' <summary>
    ''' The delivery map has the same order: FrmVenda becomes "Entrega", then FrmLoad fills the
    ''' form, then ShowDialog shows it.
    ''' </summary>
    Private Sub btnMenuMapaEntregas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapaEntregas.ItemClick
        ComCLS.FrmVenda = "Entrega"
        Dim frm As New FRM_Vendas_Entrega_Mapa_1024x768
        frm.FrmLoad()
        frm.ShowDialog()
        Exit Sub
    End Sub

#End Region

#Region "Cadastro de Loja"

    ' cadastrar loja matriz
    Private Sub btnMenuCadastroLojaCadastrar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojaCadastrar.ItemClick
        TelaCadastroLoja(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroLojaPontosFranquia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojaPontosFranquia.ItemClick
        ' PONTOS FRANQUIAS
        TelaCadastroMotivosPontosFranquia(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroLojaLancamentoPontosFranquia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojaLancamentoPontosFranquia.ItemClick
        ' LANCAMENTO DE PONTOS FRANQUIAS
        TelaLancamentoPontosFranquias(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroRuas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroRuas.ItemClick
        ' CADASTRO DE RUAS / CEP
        TelaCadastroRuasCEP(False, Config.TemWEB, False)
    End Sub

    Private Sub btnMenuVisualizaProdutosVendidos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaProdutosVendidos.ItemClick
        ' RELATORIOS VENDAS POR PRODUTO
        TelaVisualizaProdutos(False)

    End Sub

    Private Sub btnMenuVisualizaCaixas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaCaixas.ItemClick
        TelaVisualizaCaixas(False)
    End Sub

    Private Sub btnMenuReceberImportarClientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReceberImportarClientes.ItemClick
        ' CADASTRO DE CLIENTES
        TelaImportaCliente(False)
    End Sub

#End Region


#Region "xxxAcesso Restrito"
    ' AQUI COMEÇA O ACESSO RESTRITO
    Private Sub btnMenuBackupRapido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuBackupRapido.ItemClick
        ' BACKUP RAPIDO
        Try

            ' The wait label and cursor are set and DoEvents repaints the form before the
            ' permission check and the backup, so the message is visible while the work blocks the
            ' UI thread.
            lblAguarde.Text = "Fazendo backup do banco de dados local..."

            Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            Application.DoEvents()

            ' This check passes 1 in the fourth flag position instead of the seventh used
            ' elsewhere. An Exit Sub here still runs the Finally block, which hides the label and
            ' restores the cursor.
            If Not ComCLS.acessoConfirma("BACKUP", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 1, 0, 0, 0, False) Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' The local backup result is reported first, and the server step below runs only after
            ' that message is closed.
            If Not ComCLS.BackupSelleRioRapido("Usuario") Then
                Cursor = Cursors.Default
                lblAguarde.Visible = False

                MsgBox("Erro ao efetuar backup do banco de dados !", MsgBoxStyle.Critical, Config.paf_nome)

            Else
                Cursor = Cursors.Default
                lblAguarde.Visible = False

                MsgBox("Backup realizado com sucesso !", MsgBoxStyle.Information, Config.paf_nome)

            End If

            ' A server backup is offered only when the data server name differs from the local
            ' server name, compared case-insensitively, so a setup where both are the same server
            ' is backed up once.
            If UCase(Config.ServidorDados) <> UCase(Config.ServidorDadosLocal) Then


                If MsgBox("Deseja fazer o backup do servidor também ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If

                lblAguarde.Text = "Fazendo backup do banco de dados servidor..."

                Cursor = Cursors.WaitCursor
                lblAguarde.Visible = True
                Application.DoEvents()

                ' backup servidor
                Dim sqlCMD As String

                ' The T-SQL builds the file name as path + database + "_Full_" + date in style 112
                ' (yyyymmdd) + "_" + time in style 108 with colons removed. For a database named
                ' Loja at 14:05:09 this gives Loja_Full_yyyymmdd_140509.bak. The path is read by
                ' SQL Server, so it refers to the server machine's disk.
                sqlCMD = " declare @Path varchar(500) ,"
                sqlCMD = sqlCMD & "		@DBName varchar(128)"
                ' Single quotes in the database name are doubled so the name stays inside the
                ' T-SQL string literal assigned to @DBName.
                sqlCMD = sqlCMD & " select @DBName = '" & Replace(Config.BancoDados, "'", "''") & "'"
                sqlCMD = sqlCMD & " select @Path = 'C:\Ms\Dravedex\Dados\'"
                sqlCMD = sqlCMD & " declare		@FileName varchar(4000)"
                sqlCMD = sqlCMD & "		select @FileName = @Path + @DBName + '_Full_'"
                sqlCMD = sqlCMD & "							+ convert(varchar(8),getdate(),112) + '_'"
                sqlCMD = sqlCMD & "							+ replace(convert(varchar(8),getdate(),108),':','')"
                sqlCMD = sqlCMD & "							+ '.bak'"
                sqlCMD = sqlCMD & "			backup database @DBName"
                sqlCMD = sqlCMD & "				to disk = @FileName            "


                ' This connection goes to the master database on ServidorDados with pooling turned
                ' off, instead of using Config.ConexaoDados, and the BACKUP statement names the
                ' application database through @DBName.
                If Not DBUtil.QueryExecuteBD("data source=" & Config.ServidorDados & ";database=master; UID=" & Config.UsuarioDados & "; pwd=" & Config.SenhaDados & ";Pooling = false;", sqlCMD, False, True, False) Then
                    Cursor = Cursors.Default
                    lblAguarde.Visible = False

                    ' The server result uses MontaMsgBox with an Acao value, while the local
                    ' result above uses a plain MsgBox.
                    MontaMsgBox("Erro ao efetuar backup no servidor !", Acao.Erro, Config.paf_nome)

                Else
                    Cursor = Cursors.Default
                    lblAguarde.Visible = False

                    MontaMsgBox("Backup do servidor realizado com sucesso !", Acao.Ok, Config.paf_nome)

                End If

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            ' The Finally block repeats the cleanup done in each branch, so the label and cursor
            ' are also reset after an exception or an early Exit Sub.
            lblAguarde.Visible = False
            Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub btnMenuVisualizaResumo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaResumo.ItemClick
        ' RELATORIOS RESUMO VENDAS
        TelaVisualizaResumo(False)

    End Sub

    Private Sub btnMenuEnviarCadastroFuncionario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarCadastroFuncionario.ItemClick
        ' cadastro de funcionarios
        TelaExportaFuncionario()
    End Sub

    Private Sub btnMenuReceberFuncionario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReceberFuncionario.ItemClick
        'receber funcionarios
        TelaFuncionarioImporta(False)
    End Sub


    Private Sub btnMenuManutencaoReenvioXML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoReenvioXML.ItemClick
        ' The Boolean returned by reenvioCaixaXml is discarded, because the function shows its own
        ' messages to the user.
        reenvioCaixaXml()
    End Sub

    Private Function reenvioCaixaXml() As Boolean
        ' reeenvio de xml
        Try
            Dim DataInicio As String

            ' InputBox returns an empty string when the user cancels, and the check below treats
            ' that the same as a blank entry, returning False without a message.
            DataInicio = InputBox("A partir de qual data:", Config.paf_nome)

            If Trim(DataInicio) = "" Then
                reenvioCaixaXml = False
                Exit Function
            End If
            ' An entry that is not a date ends the function with its default value, False, after a
            ' warning.
            If Not IsDate(DataInicio) Then
                MsgBox("Período inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            ' Both sides go through CDate2 before the comparison, so only dates strictly before
            ' the current date pass. For example, entering today's date is rejected, and entering
            ' yesterday's date continues.
            If CDate(Conversoes.Converters.CDate2(Now, False)) <= CDate(Conversoes.Converters.CDate2(DataInicio, False)) Then
                MsgBox("Período inválida, não pode ser maior ou igual a hoje !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If MsgBox("Deseja reenviar os arquivos xml a partir do dia " & DataInicio & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                reenvioCaixaXml = False
                Exit Function
            End If

            ' processa delete
            Dim sqlCMD As String = "DELETE FROM [Caixa XML Enviado] WHERE [Data] >= " & Formata_Data_Dados_ST(DataInicio, "-", False) & " AND [Loja] = " & ConfigLoja

            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, sqlCMD, False, True, False) Then
                reenvioCaixaXml = False
                Exit Function
            End If

            ' True is set only after the delete has succeeded; a failed QueryExecuteBD returns
            ' False and skips the success message.
            reenvioCaixaXml = True

            MsgBox("Período ajustado, os arquivos serão reenviados na próxima abertura de caixa !", MsgBoxStyle.Information, Config.paf_nome)

        Catch ex As Exception
            ' Any exception, including one from CDate on an unusual date format, is shown as a
            ' message, and the function then returns False.
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnMenuSobre_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSobre.ItemClick
        'Sobre
        TelaSobre()
    End Sub

    Private Sub btnMenuCadastroAdicional_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroAdicional.ItemClick
        ' CADASTRO DE ADICIONAL
        Call TelaCadastroEspecial(0)

    End Sub

#End Region


End Class
