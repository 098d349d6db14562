' Handles the main window's menu commands and runs the monthly SPED inventory check. Most menu
' handlers pass straight to FuncoesDados screen calls, sometimes after a license or access check.
' VerificaInventarioSPED first calls UltimoDataInventarioSPED, which sets the form fields
' dataInventario and statusInventario from the newest auxiliary inventory row. It then uses those
' fields and the configured start hour to decide whether to run the stored procedure, wait for a
' run in progress, or retry a failed one. RealizaInventarioSPED and AlteraStatusInventarioSPED do
' the database work, and the wait path shares the lblAguarde label and cursor with
' RealizaInventarioSPED's Finally block.
Imports MisterChefNet
Imports MenuPAF
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports RenbeTia
Imports System.Net.Mail
Imports ProcPAF
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Drawing.Printing
Imports System.Threading
Imports Util.Conversoes.Converters
Imports Util

Partial Public Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the PDV MD5 text into Config.paf_md5 after trimming it and removing every NUL, CR and
    ''' LF character, so a trailing newline or padding byte never ends up in the stored value.
    ''' Returns True only when the read succeeds; on any exception it logs the missing file and
    ''' returns the Function's default, False.
    ''' </summary>
    Private Function md5() As Boolean
        Try
            Config.paf_md5 = Replace(Replace(Replace(Trim(Util.FileIO.ReaderFileIO("c:\ms\misterchefnet\pdv\MD5.txt", False)), Chr(0), ""), Chr(13), ""), Chr(10), "")
            md5 = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Arquivo não encontrado: c:\ms\misterchefnet\pdv\MD5.txt", False)
        End Try
    End Function

    Private Sub btnMenuCadastroMapaResumo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroMapaResumo.ItemClick
        FuncoesDados.TelaCadastroReducaoZ(False, Config.TemWEB)
    End Sub

    ''' <summary>
    ''' Shows the password screen and, only when it returns True, refreshes everything tied to the
    ''' current user: the store check under a multi-store license, the store caption (via Meio with
    ''' start 1 and length 40), the footer operator name, and Formulario.evento. A cancelled or
    ''' failed login leaves all of these unchanged.
    ''' </summary>
    Private Sub btnMenuTrocaOperador_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTrocaOperador.ItemClick
        Try
            If FuncoesDados.TelaPassword(True, "ABERTURA DO SISTEMA", "Visualizar", True) Then

                If Licenca_Multilojas Then Verifica_loja_Usuario(Config.ConfigUsuarioCodigo)

                lblBarraLojaEscolhida.Text = FuncoesDados.Meio("Loja Selecionada: " & ComCLS.ConfigLojaPadraoTexto, 1, 40)

                lblRodaPe.Text = "Operador: " & Config.ConfigUsuarioNome

                Formulario.evento()

                MsgBox("Operador trocado!", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuEnviarDigitot_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarDigitot.ItemClick
        FuncoesDados.frmDigitot()
    End Sub

    Private Sub btnMenuEnviarMicrosiga_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarMicrosiga.ItemClick
        FuncoesDados.frmMicrosiga()
    End Sub

    Private Sub btnMenuCadastroUnidades_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroUnidades.ItemClick
        FuncoesDados.telaCadastroUnidade(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuMeusRelatoriosGerador_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMeusRelatoriosGerador.ItemClick
        ' The report list opens only when the report-generator license flag is set and
        ' acessoConfirma grants the permission; if either fails, the same no-permission message is
        ' shown.
        If Licenca_Gerador_Relatorio And ComCLS.acessoConfirma("VISUALIZA RELATORIOS GERADOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            FuncoesDados.TelaConstrutorMeusRelatorios(False, Config.TemWEB)
        Else
            MsgBox("Você não possui permissão para visualizar esses relatórios!", MsgBoxStyle.Exclamation, Config.paf_nome)
        End If
    End Sub

    ''' <summary>
    ''' Dir returns an empty string when the executable does not exist, so the handler warns and
    ''' stops before touching configuration or starting a process.
    ''' </summary>
    Private Sub btnMenuMelneLix_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMelneLix.ItemClick
        Try
            If Dir("C:\ms\misterchefnet\MelneLix.exe") = "" Then
                MsgBox("Arquivo MelneLix.exe não foi encontrado, favor verificar!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            ' ConfiguracaoMrCHEF runs before the command line is built, so the MelneLix user,
            ' password, proxy and domain fields are read afterwards. Shell starts the program
            ' minimized with focus and returns without waiting for it to finish.
            ComCLS.ConfiguracaoMrCHEF(False, False)
            Shell("C:\ms\misterchefnet\MelneLix.exe us:" & Config.ConfigUsuarioMelneLix & " pw:" & Config.ConfigSenhaMelneLix & " usp:" & Config.ConfigUsuarioMelneLixProxy & " pwp:" & Config.ConfigSenhaMelneLixProxy & " dm:" & Config.ConfigDominioMelneLixProxy, vbMinimizedFocus)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether the program may continue at start-up with respect to the monthly SPED
    ''' inventory. It returns True when no generation is needed yet or generation completed, and
    ''' False when a generation run fails. If an exception is logged, the Function's default, False,
    ''' is returned.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean
        Try
            Dim dataInicioInventarioMAX As DateTime
            ' The target reference date is day 1 of the previous month. In month 1 it becomes day
            ' 1 of month 12 of the previous year; in month 7 of year Y it is day 1 of month 6 of
            ' year Y. Month - 1 is never 0 here because January takes the first branch.
            If (DateTime.Today.Month = 1) Then
                dataInicioInventarioMAX = CDate(New DateTime(DateTime.Today.Year - 1, 12, 1))
            Else
                dataInicioInventarioMAX = CDate(New DateTime(DateTime.Today.Year - 0, DateTime.Today.Month - 1, 1))
            End If

            VerificaInventarioSPED = False
            Dim statusGeracao As Integer = 0

            'Criar Tabela para gerenciar.
            UltimoDataInventarioSPED()
            ' Reads the newest reference date and status into the form fields before they are
            ' compared. If no row exists, dataInventario is Nothing (DateTime.MinValue), which is
            ' older than any target, so generation is considered due.
            If dataInventario < dataInicioInventarioMAX Then
                'Verifica o horário do Inventário
                'se menor que agora deve gerar
                'se maior deixa continuar.
                If RetornaHorarioInventarioSPED() <= Date.Now Then
                    'Verifica se o último mês já gerou inventário
                    'Verifica status do SQL Job
                    If RealizaInventarioSPED(CStr(dataInicioInventarioMAX), "N") = False Then
                        MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(CStr(dataInicioInventarioMAX), 2)
                        VerificaInventarioSPED = False
                        Exit Function
                    Else
                        VerificaInventarioSPED = True
                        Exit Function
                    End If
                Else
                    VerificaInventarioSPED = True
                    Exit Function
                End If
            Else
                'Verifica se está gerando.
                If statusInventario = 0 Then
                    VerificaInventarioSPED = True
                    Exit Function
                ElseIf statusInventario = 1 Then
                    'Se não estiver gerando começa a buscar informações do último inventário mensal a ser gerado.
                    'Se estiver gerando exibi mensagem, e deixa abrir o programa, faz consultas dos status de tempos em tempos.
                    'Até acabar de gerar ou der um status de erro.
                    'Se acabar, ok, fecha mensagem, da open e deixa continuar.

                    lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                    Me.Cursor = Cursors.WaitCursor
                    lblAguarde.Visible = True
                    ' DoEvents lets the label and wait cursor paint before the blocking loop below
                    ' starts.
                    System.Windows.Forms.Application.DoEvents()

                    ' Polls the table once per second until UltimoDataInventarioSPED reports a
                    ' status other than 1. The loop also ends if the table comes back empty (the
                    ' call returns Nothing), because statusInventario is not updated in that case.
                    Do While statusInventario = 1
                        If UltimoDataInventarioSPED() = Nothing Then Exit Do
                        Thread.Sleep(1000)
                    Loop

                    lblAguarde.Visible = False
                    Me.Cursor = Cursors.Default

                    VerificaInventarioSPED = True
                    Exit Function
                ElseIf statusInventario = 2 Then
                    'Se der erro, alerta o usuário solicita a geração, informando que ocorreu um erro.
                    If RealizaInventarioSPED(CStr(dataInicioInventarioMAX), "S") = False Then
                        MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(CStr(dataInicioInventarioMAX), 2)
                        VerificaInventarioSPED = False
                        Exit Function
                    Else
                        VerificaInventarioSPED = True
                    End If
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the newest row of Invetario_SPED_Auxiliar, ordered by Data_Referencia descending. It
    ''' stores the date in dataInventario and the status in statusInventario and returns the same
    ''' date. With no rows, it sets dataInventario and the return value to Nothing and leaves
    ''' statusInventario as it was. If the query fails, both fields keep their earlier values and
    ''' the return value is Nothing.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As DateTime
        Try
            Dim sql As String
            Dim DsUltimoInventarioSPED As DataSet

            sql = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"
            If DsUltimoInventarioSPED IsNot Nothing Then
                DsUltimoInventarioSPED.Dispose()
            End If

            If FuncoesDados.RetornaConsulta(DsUltimoInventarioSPED, Config.ConexaoDados, sql, False) Then
                If DsUltimoInventarioSPED.Tables(0).Rows.Count > 0 Then
                    dataInventario = Convert.ToDateTime(DsUltimoInventarioSPED.Tables(0).Rows(0)("Data_Referencia"))
                    UltimoDataInventarioSPED = Convert.ToDateTime(DsUltimoInventarioSPED.Tables(0).Rows(0)("Data_Referencia"))
                    statusInventario = Convert.ToInt16(DsUltimoInventarioSPED.Tables(0).Rows(0)("STATUS"))
                Else
                    dataInventario = Nothing
                    UltimoDataInventarioSPED = Nothing
                End If
                DsUltimoInventarioSPED.Dispose()
            End If


        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Returns the configured start hour for SPED inventory generation as a DateTime. The 08:00
    ''' default is assigned first, so a failed query, a missing row, a DBNull column or an exception
    ''' all yield 08:00. Parsing a time-only string gives that time on the current date, which is
    ''' what the caller compares with Date.Now.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As DateTime
        Try
            RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
            Dim sql As String
            Dim DsUltimoInventarioSPED As DataSet

            sql = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"
            If DsUltimoInventarioSPED IsNot Nothing Then
                DsUltimoInventarioSPED.Dispose()
            End If

            If FuncoesDados.RetornaConsulta(DsUltimoInventarioSPED, Config.ConexaoDados, sql, False) Then
                If DsUltimoInventarioSPED.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(DsUltimoInventarioSPED.Tables(0).Rows(0)("hora_inicio_inventario_SPED")) Then
                    RetornaHorarioInventarioSPED = Convert.ToDateTime(DsUltimoInventarioSPED.Tables(0).Rows(0)("hora_inicio_inventario_SPED"))
                Else
                    RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
                End If
                DsUltimoInventarioSPED.Dispose()
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sets the Status column for the row whose Data_Referencia equals the given date string,
    ''' formatted through C_dateCampo. Returns False if QueryExecuteBD reports failure or an
    ''' exception is logged, and True otherwise.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer) As Boolean
        Try
            Dim sql As String
            AlteraStatusInventarioSPED = True

            sql = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data) & ", " & _
                  " [Status] = " & status.ToString & _
                  " WHERE [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data)
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, False, True, False) Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            AlteraStatusInventarioSPED = False
        End Try
    End Function

    ''' <summary>
    ''' Runs the Inventario_Mensal_SPED stored procedure with the reference date, the one-character
    ''' continue flag ("N" for a fresh run, "S" for a retry) and the current cash register number,
    ''' while AsyncManager shows a progress message.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean
        'MOSTRANDO MENSAGEM E BARRA DE PROGRESSO
        Dim successful As Boolean = False
        Try
            Dim am As New Util.AsyncManager
            am.MessageProgressBar = "Gerando Inventário Mensal para o SPED"

            ' The lambda reports its outcome through the captured successful variable. The value
            ' returned below is whatever the lambda has set, and it stays False if the lambda
            ' never ran or an exception was logged.
            am.InvokeAsync(Sub()
                               Dim sql As String

                               sql = "Execute Inventario_Mensal_SPED " & FuncoesDados.C_dateCampo(data_ref) & ", " & FuncoesDados.C_strCampo(continua, False, 1, False) & ", " & ClassesMisterChefNet.Configuracoes.Config.CaixaNumero

                               If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, False, True, False) Then
                                   successful = False
                                   Exit Sub
                               Else
                                   successful = True
                               End If
                           End Sub, True)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' This cleanup resets the label and wait cursor that the waiting path of
            ' VerificaInventarioSPED turns on, whether the procedure succeeds or fails.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return successful
    End Function

    Private Sub btnMenuMeusRelatoriosEP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMeusRelatoriosEP.ItemClick
        FuncoesDados.TelaConstrutorMeusRelatorios(False, Config.TemWEB)
    End Sub


    Private Sub btnMenuProdutoCotacaoComprasSimples_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutoCotacaoComprasSimples.ItemClick
        ' Price quotation needs the COTAÇÃO DE PREÇO permission. Without it the handler shows a
        ' denial and never creates the form.
        If (Not ComCLS.acessoConfirma("COTAÇÃO DE PREÇO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False)) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If

        Dim cotacao As New FRM_Cotacao_Preco()
        ' Opens the quotation form in simple mode, as a modal dialog.
        cotacao.CotacaoSimples = True

        cotacao.ShowDialog()
    End Sub

    Private Sub btnMenuCadastroTipoNota_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroTipoNota.ItemClick
        FuncoesDados.TelaCadastroTipoNota(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroTipoNotaCFOP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroTipoNotaCFOP.ItemClick
        FuncoesDados.TelaCadastroTipoNotaCFOP(False, Config.TemWEB)
    End Sub

    Private Sub btnOrcamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrcamento.ItemClick
        ' The quotation, order and billing screens receive True as the first argument, whereas
        ' most register screens here receive False. The quotation and order screens also receive
        ' this form; billing receives Nothing.
        FuncoesDados.TelaOrcamento(True, Config.TemWEB, Me)
    End Sub

    Private Sub btnMenuPedido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuPedido.ItemClick
        FuncoesDados.TelaPedido(True, Config.TemWEB, Me)
    End Sub

    Private Sub btnMenuFaturarPedido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFaturarPedido.ItemClick
        FuncoesDados.TelaFaturarPedido(True, Config.TemWEB, Nothing)
    End Sub

    Private Sub btnMenuRetornoConsignacao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRetornoConsignacao.ItemClick
        FuncoesDados.TelaRetornoConsignacao(True, Config.TemWEB)
    End Sub

    Private Sub btnControleIdentificadores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControleIdentificadores.ItemClick
        FuncoesDados.TelaControleIdentificadores(True, Config.TemWEB)
    End Sub

    ''' <summary>
    ''' Runs each time the PAF menu drops down. It copies the current ComCLS and UsarECF into menu1
    ''' so the menu uses the form's present state, and keeps ECF-specific items hidden.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu1.ComCLS = ComCLS
            menu1.UsarECF = UsarECF
            menu1.ExibirItensECF = False
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuCadastroLojaArea_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojaArea.ItemClick
        FuncoesDados.TelaCadastroAreaLoja(True, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroLojaModelo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojaModelo.ItemClick
        FuncoesDados.TelaCadastroModeloLoja(True, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroLojaMixModel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojaMixModel.ItemClick
        FuncoesDados.TelaCadastroMixModelo(True, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroLojaMixLoja_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojaMixLoja.ItemClick
        FuncoesDados.TelaCadastroMixLoja(True, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroRegiao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroRegiao.ItemClick
        FuncoesDados.TelaCadastroRegiao(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuCadastroCombo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroCombo.ItemClick
        FuncoesDados.TelaCadastroCombo()
    End Sub

    Private Sub btnConsultaCancelaNFe_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConsultaCancelaNFe.ItemClick
        FuncoesDados.TelaConsultaNFe()
    End Sub

    Private Sub btnMenuCadastroContadores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroContadores.ItemClick
        FuncoesDados.TelaCadastroContadores(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuIdentificadores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuIdentificadores.ItemClick
        ' The calling form's name is passed in as FormChamada before the identifiers dialog is
        ' shown modally.
        Dim Identificadores As New FRM_Identificadores()
        Identificadores.FormChamada = Me.Name
        Identificadores.ShowDialog()
    End Sub

    Private Sub btnCadastroFidelidadeWeb_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroFidelidadeWeb.ItemClick
        FuncoesDados.TelaCadastroFidelidadeWeb(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuDebitoAutomatico_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDebitoAutomatico.ItemClick
        FuncoesDados.TelaFinanceiroDebitoAutomatico(False, Config.TemWEB)
    End Sub

    Private Sub btnAtualizaLeiOlhoNoImposto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizaLeiOlhoNoImposto.ItemClick
        FuncoesDados.TelaAtualizaLeiOlhoNoImposto()
    End Sub

    Private Sub btnMenuCadastroIntegracaoPedidosOnline_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroIntegracaoPedidosOnline.ItemClick
        FuncoesDados.TelaCadastroIntegracaoPedidosOnline(False, Config.TemWEB)
    End Sub
End Class
