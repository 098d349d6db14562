' Handles the menu picture clicks of the main opening form. Most handlers either forward to a
' Tela... helper, usually passing False and the current UsarCLS.TemWEB, or check a named
' permission with UsarCLS.acessoConfirma and then open a form modally. Shared state lives in
' UsarCLS: FrmVenda is written before the sales forms are opened, and operator, server and store
' settings are read from it. Longer routines back up the local and server databases, clear the
' sent-XML records so they are resent, and switch the operator.
Imports Util

Partial Public Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each "VENDAS ON LINE" handler uses the same permission label and argument list. They differ
    ''' only in the mode string written to UsarCLS.FrmVenda before FRM_Visualiza_Vendas_OnLine is
    ''' shown modally. On denial, MsgBox style 48 shows a warning and nothing is opened or changed.
    ''' </summary>
    Private Sub PbMenuVendasOnLineMesa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVendasOnLineMesa.Click
        If Not UsarCLS.acessoConfirma("VENDAS ON LINE", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", 48, UsarCLS.paf_nome)
            Return
        End If

        ' FrmVenda is assigned before the form is constructed, so the mode is already set while
        ' the form is created and shown. It is not reset after the dialog closes, so the last mode
        ' stays in UsarCLS.
        UsarCLS.FrmVenda = "Mesa"
        Dim Frm As New FRM_Visualiza_Vendas_OnLine()
        Frm.ShowDialog()
    End Sub

    Private Sub PbMenuVendasOnLineCartao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVendasOnLineCartao.Click
        If Not UsarCLS.acessoConfirma("VENDAS ON LINE", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", 48, UsarCLS.paf_nome)
            Return
        End If

        ' Same flow as the table handler; only the mode string "Cartão" differs.
        UsarCLS.FrmVenda = "Cartão"
        Dim Frm As New FRM_Visualiza_Vendas_OnLine()
        Frm.ShowDialog()
    End Sub

    Private Sub PbMenuVendasOnLineBalcao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVendasOnLineBalcao.Click
        If Not UsarCLS.acessoConfirma("VENDAS ON LINE", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", 48, UsarCLS.paf_nome)
            Return
        End If

        ' Same flow again, with the counter mode "Balcão".
        UsarCLS.FrmVenda = "Balcão"
        Dim Frm As New FRM_Visualiza_Vendas_OnLine()
        Frm.ShowDialog()
    End Sub

    Private Sub PbMenuCalendarioContas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCalendarioContas.Click
        ' This check uses its own permission label, and this handler leaves FrmVenda untouched.
        If Not UsarCLS.acessoConfirma("CALENDÁRIO CONTAS A PAGAR", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", 48, UsarCLS.paf_nome)
            Return
        End If

        Dim Frm As New FRM_Calendario_Contas
        Frm.ShowDialog()
    End Sub

    Private Sub PbMenuVisualizaCupons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaCupons.Click
        ' The screen title and False are passed straight to the helper; there is no permission
        ' check in this handler.
        TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)
    End Sub

    Private Sub PbMenuCadastroCFOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroCFOP.Click
        ' Like the other registration handlers, this forwards False and the current UsarCLS.TemWEB
        ' value unchanged.
        TelaCadastroCFOP(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroCST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroCST.Click
        TelaCadastroCST(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroContasFinanceiras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroContasFinanceiras.Click
        TelaCadastroContasFinanceiras(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroEstoque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroEstoque.Click
        TelaCadastroEstoqueAuxiliar(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuProdutoTransferenciaEstoques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutoTransferenciaEstoques.Click
        ' The permission flags are the same 0,0,0,1 pattern used by the sales and calendar checks.
        If Not UsarCLS.acessoConfirma("TRANSFERÊNCIA ENTRE ESTOQUES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", 48, UsarCLS.paf_nome)
            Return
        End If

        Dim Frm As New FRM_Transferencia_Estoques()
        Frm.ShowDialog()
    End Sub

    Private Sub PbMenuReceberImportarTabelaPreco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuReceberImportarTabelaPreco.Click
        ' Only False is passed here; unlike the registration screens, this helper receives no
        ' TemWEB value.
        TelaImportaProduto(False)
    End Sub

    Private Sub PbMenuEnviarCadastroClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEnviarCadastroClientes.Click
        TelaExportaCliente()
    End Sub

    Private Sub PbMenuProdutoProducao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutoProducao.Click
        ' This permission label must match exactly what acessoConfirma checks for production, or
        ' access is refused.
        If Not UsarCLS.acessoConfirma("PRODUÇÃO DE PRODUTOS COMPOSTOS E PROCESSADOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            MsgBox("Acesso negado!", 48, UsarCLS.paf_nome)
            Return
        End If

        Dim Frm As New FRM_Producao_Compostos()
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds an EXECUTE of Controle_Acesso_Update whose arguments are in the order old operator,
    ''' terminal, new operator. This is not the order of this function's parameters. Each value is
    ''' formatted by Numero.banco before concatenation, and the command runs on Banco.redeServer.
    ''' </summary>
    Private Function ControleAcessoUpdate(ByVal novoOperador As String, ByVal terminal As String, ByVal velhoOperador As String) As Boolean
        Try
            Dim cmd As String
            ' cmd starts as Nothing. VB string concatenation treats Nothing as empty, so the first
            ' append yields just the command text.
            cmd = cmd & "Execute Controle_Acesso_Update "
            cmd = cmd & Numero.banco(velhoOperador, False)
            cmd = cmd & "," & Numero.banco(terminal, False)
            cmd = cmd & "," & Numero.banco(novoOperador, False)
            Dim bd As Banco = New Banco(Banco.redeServer)
            bd.execute(cmd, False)
            Return True
        Catch ex As Exception
            ' After the message the function falls out of the Try without a Return, so it yields
            ' the Boolean default False.
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuProdutoTransferenciaEstoqueLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutoTransferenciaEstoqueLojas.Click
        TelaTransferenciaEstoqueLojas(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuProdutoAlmoxarifado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutoAlmoxarifado.Click
        TelaSaidaAlmoxarifado(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroTerminais_Estoque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroTerminais_Estoque.Click
        TelaCadastroTerminaisEstoque(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuProdutoEtiquetasCodigoBarras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutoEtiquetasCodigoBarras.Click
        TelaEtiquetasCodigoBarras(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuMapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMapa.Click
        ' No permission check here: the mode is set to "Mesa" and PageLoad is called explicitly
        ' before the map form is displayed.
        UsarCLS.FrmVenda = "Mesa"
        Dim Frm As New FRM_Vendas_Mapa_Mesas()
        Frm.PageLoad()
        Frm.ShowDialog()
    End Sub

    Private Sub PbMenuMapaEntregas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMapaEntregas.Click
        ' Delivery mode is set first, then FrmLoad prepares the form before ShowDialog.
        UsarCLS.FrmVenda = "Entrega"
        Dim Frm As New FRM_Vendas_Entrega_Mapa_1024x768()
        Frm.FrmLoad()
        Frm.ShowDialog()
    End Sub

    Private Sub PbMenuCadastroLojaCadastrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroLojaCadastrar.Click
        TelaCadastroLoja(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroLojaPontosFranquia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroLojaPontosFranquia.Click
        TelaCadastroMotivosPontosFranquia(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroLojaLancamentoPontosFranquia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroLojaLancamentoPontosFranquia.Click
        TelaLancamentoPontosFranquias(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroRuas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroRuas.Click
        TelaCadastroRuasCEP(False, UsarCLS.TemWEB, False)
    End Sub

    Private Sub PbMenuVisualizaProdutosVendidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaProdutosVendidos.Click
        TelaVisualizaProdutos(False)
    End Sub

    Private Sub PbMenuVisualizaCaixas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaCaixas.Click
        TelaVisualizaCaixas(False)
    End Sub

    Private Sub PbMenuReceberImportarClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuReceberImportarClientes.Click
        TelaImportaCliente(False)
    End Sub

    Private Sub PbMenuBackupRapido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuBackupRapido.Click
        Try
            ' The busy label and wait cursor are shown before the permission check.
            ' Application.DoEvents lets them paint before the blocking work starts.
            Me.PbAguarde.Text = "Fazendo backup do banco de dados local..."
            Me.Cursor = Cursors.WaitCursor
            Me.PbAguarde.Visible = True
            Application.DoEvents()

            ' The flags here are 1,0,0,0 rather than the 0,0,0,1 used elsewhere. Exit Sub on
            ' denial still passes through Finally, which hides the indicator.
            If Not UsarCLS.acessoConfirma("BACKUP", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 1, 0, 0, 0, False) Then
                MsgBox("Acesso negado!", 48, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The local backup result selects between MsgBox style 16 (critical icon) and 64
            ' (information icon). In either case the cursor and indicator are reset before the
            ' message appears.
            If UsarCLS.BackupMisterChefRapido("Usuario") = False Then
                Me.Cursor = Cursors.Default
                Me.PbAguarde.Visible = False
                MsgBox("Erro ao efetuar backup do banco de dados !", 16, UsarCLS.paf_nome)
            Else
                Me.Cursor = Cursors.Default
                Me.PbAguarde.Visible = False
                MsgBox("Backup realizado com sucesso !", 64, UsarCLS.paf_nome)
            End If

            ' The server backup is offered only when the data server name differs from the local
            ' one, compared case-insensitively. For example, "SRV01" and "srv01" count as the same
            ' server, so no second prompt is shown.
            If (UCase(UsarCLS.ServidorDados) <> UCase(UsarCLS.ServidorDadosLocal)) Then
                ' Style 36 is Yes/No buttons (4) plus the question icon (32). A return of 7 means
                ' No and ends the routine.
                If MsgBox("Deseja fazer o backup do servidor também ?", 36, UsarCLS.paf_nome) = 7 Then Exit Sub
                Me.PbAguarde.Text = "Fazendo backup do banco de dados servidor..."
                Me.Cursor = Cursors.WaitCursor
                Me.PbAguarde.Visible = True
                Application.DoEvents()

                Dim Comando_SQL As String
                ' The T-SQL builds the file name as path + database + "_Full_" + yyyymmdd (convert
                ' style 112) + "_" + hhmmss (style 108 with colons removed) + ".bak". A run at
                ' 14:05:09 gives a name ending in _140509.bak. Runs within the same second would
                ' produce the same name.
                Comando_SQL = " declare @Path varchar(500) ,"
                Comando_SQL = Comando_SQL & "		@DBName varchar(128)"
                Comando_SQL = Comando_SQL & " select @DBName = 'MISTERCHEFNET'"
                ' BACKUP DATABASE ... TO DISK writes to a path on the machine running SQL Server,
                ' so this folder must exist on the data server.
                Comando_SQL = Comando_SQL & " select @Path = 'C:\Ms\Misterchefnet\Dados\'"
                Comando_SQL = Comando_SQL & " declare		@FileName varchar(4000)"
                Comando_SQL = Comando_SQL & "		select @FileName = @Path + @DBName + '_Full_'"
                Comando_SQL = Comando_SQL & "							+ convert(varchar(8),getdate(),112) + '_'"
                Comando_SQL = Comando_SQL & "							+ replace(convert(varchar(8),getdate(),108),':','')"
                Comando_SQL = Comando_SQL & "							+ '.bak'"
                Comando_SQL = Comando_SQL & "			backup database @DBName"
                Comando_SQL = Comando_SQL & "				to disk = @FileName            "
                ' Connects to the master database on ServidorDados with the configured credentials
                ' and pooling disabled, so the backup does not run from inside the database being
                ' backed up. Failure is reported with MontaMsgBox code 3 and success with code 1.
                If UsarCLS.QueryExecuteBD("data source=" & UsarCLS.ServidorDados & ";database=master; UID=" & UsarCLS.UsuarioDados & "; pwd=" & UsarCLS.SenhaDados & ";Pooling = false;", Comando_SQL, False) = False Then
                    Me.Cursor = Cursors.Default
                    Me.PbAguarde.Visible = False
                    MontaMsgBox("Erro ao efetuar backup no servidor !", 3, UsarCLS.paf_nome)
                    Exit Sub
                Else
                    Me.Cursor = Cursors.Default
                    Me.PbAguarde.Visible = False
                    MontaMsgBox("Backup do servidor realizado com sucesso !", 1, UsarCLS.paf_nome)
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every exit path, including both Exit Sub statements and exceptions,
            ' so the indicator and cursor are reset each time.
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuVisualizaResumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaResumo.Click
        TelaVisualizaResumo(False)
    End Sub

    Private Sub PbMenuEnviarCadastroFuncionario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEnviarCadastroFuncionario.Click
        TelaExportaFuncionario()
    End Sub

    Private Sub PbMenuReceberFuncionario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuReceberFuncionario.Click
        TelaFuncionarioImporta(False)
    End Sub

    Private Sub PbMenuManutencaoReenvioXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuManutencaoReenvioXML.Click
        reenvioCaixaXml()
    End Sub

    ''' <summary>
    ''' Asks for a start date, validates it, requires it to be earlier than today and asks for
    ''' confirmation. It then deletes this store's rows in [Caixa XML Enviado] from that date on, so
    ''' the files are sent again. It returns True only when the delete succeeds; every other path
    ''' returns False.
    ''' </summary>
    Private Function reenvioCaixaXml() As Boolean
        Dim Mensagem As String

        reenvioCaixaXml = False

        Try

            Mensagem = InputBox("A partir de qual data:", UsarCLS.paf_nome)
            ' InputBox returns an empty string on Cancel, so a cancel and blank input both end
            ' here silently.
            If Trim(Mensagem) = "" Then
                reenvioCaixaXml = False
                Exit Function
            End If

            If IsDate(Mensagem) = False Then
                MsgBox("Período inválido !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Both dates go through CDate2 before CDate, so the comparison is made on the same
            ' normalised form. An entered date equal to today satisfies <= and is rejected.
            If CDate(UsarCLS.CDate2(Now(), False)) <= CDate(UsarCLS.CDate2(Mensagem, False)) Then
                MsgBox("Período inválida, não pode ser maior ou igual a hoje !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            If MsgBox("Deseja reenviar os arquivos xml a partir do dia " & Mensagem & " ?", 36, UsarCLS.paf_nome) = 7 Then
                reenvioCaixaXml = False
                Exit Function
            End If

            ' The date is formatted by Formata_Data_Dados_ST and the store code is appended, so
            ' only rows of UsarCLS.ConfigLoja are removed. A False result from QueryExecuteBD
            ' shows no message here.
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Caixa XML Enviado] WHERE [Data] >= " & Formata_Data_Dados_ST(Mensagem) & " AND [Loja] = " & UsarCLS.ConfigLoja, False) Then
                reenvioCaixaXml = False
            Else
                reenvioCaixaXml = True
                MsgBox("Período ajustado, os arquivos serão reenviados na próxima abertura de caixa !", 64, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub PbMenuSobre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSobre.Click
        TelaSobre()
    End Sub

    Private Sub PwbMenuCadastroAdicional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwbMenuCadastroAdicional.Click
        TelaCadastroEspecial(0)
    End Sub

    ''' <summary>
    ''' Reads the file into UsarCLS.paf_md5, trims it, and strips NUL, CR and LF characters anywhere
    ''' in the text, not only at the ends. Any exception is swallowed and the function returns
    ''' False. If the read itself fails, paf_md5 keeps whatever value it held before.
    ''' </summary>
    Private Function md5() As Boolean
        Try
            UsarCLS.paf_md5 = Trim(UsarCLS.ReaderFileIO("C:\Ms\MisterChefNet\MD5.txt", False))
            UsarCLS.paf_md5 = Replace(UsarCLS.paf_md5, Chr(0), "")
            UsarCLS.paf_md5 = Replace(UsarCLS.paf_md5, Chr(13), "")
            UsarCLS.paf_md5 = Replace(UsarCLS.paf_md5, Chr(10), "")
            md5 = True
        Catch ex As Exception
        End Try
    End Function

    Private Sub PbMenuCadastroMapaResumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroMapaResumo.Click
        TelaCadastroReducaoZ(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuTrocaOperador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTrocaOperador.Click
        Try
            ' The footer is refreshed only when the password screen returns True. Any exception
            ' during the switch is shown.
            If TelaPassword(True, "ABERTURA DO SISTEMA", "Visualizar", True) = True Then
                ' The footer reads UsarCLS.ConfigUsuarioNome, so it reflects whichever operator
                ' the password screen left in UsarCLS.
                Me.PbRodape.Text = "Operador: " & UsarCLS.ConfigUsuarioNome

                Formulario.evento()
                MsgBox("Operador trocado!", 64, UsarCLS.paf_nome)
                ' When the password screen does not return True, no message is shown and the
                ' handler simply ends.
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuEnviarDigitot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEnviarDigitot.Click
        frmDigitot()
    End Sub

    Private Sub PbMenuEnviarMicrosiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEnviarMicrosiga.Click
        frmMicrosiga()
    End Sub

    Private Sub PwBtFiscal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtFiscal.Click
        Try
            If Not getPed() Then                              ' não coloca aqui, pois irá travar no ECF

                ' ecf_TerminouChecagem is cleared before the check dialog opens, so the dialog
                ' starts from an unfinished state.
                ecf_TerminouChecagem = False
                Formulario.evento()
                Dim frm As New Frm_Checagem_ECF()
                frm.ShowDialog()
                Formulario.evento()
                ' UsandoECF is set after the check dialog closes, whatever its outcome, because no
                ' dialog result is inspected before TelaPAFECF opens.
                UsarCLS.UsandoECF = True
                TelaPAFECF()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuCadastroUnidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroUnidades.Click
        ' Same registration pattern as the others, forwarding False and UsarCLS.TemWEB.
        telaCadastroUnidade(False, UsarCLS.TemWEB)
    End Sub


End Class
