' Loads one support call into the form's controls, switches the form between an editable open mode
' and a read-only resolved mode, and manages the follow-up requests for more information tied to
' that call. CarregaAtendimentoTELSAREX fills the fields from a stored procedure's first row.
' ListaMaiorInformacao and PedeMaiorInformacao both need ArmazenaBloqueado to be True, and both
' end by calling CarregaMaiorInformacao, which refills GridControl1 with the call's requests,
' newest first. PedeMaiorInformacao saves the call's current field values, then inserts the
' request, then optionally emails it. Most failures show the exception message and return False.
Imports System.Data.SqlClient
Imports ClassesSelleRioNET
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports Util
Imports Classes_SelleRio
Imports TecladoTouch
Imports DevExpress.XtraEditors
Imports Controles
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Utils.Drawing
Imports TaldaviaSelleRioSkindefault
Imports SegurancaSelleRio
Imports TorneVan
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Web.Services

Partial Public Class FRM_Atendimento_Suporte_Detalhe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a row was found and every field copy ran without an exception. When
    ''' no row is found it shows a message and returns False, leaving the controls untouched. Codigo
    ''' is passed through crtNumero before it is appended to the EXECUTE text.
    ''' </summary>
    Private Function CarregaAtendimentoTELSAREX(ByVal Codigo As String) As Boolean

        Dim ret As Boolean = False

        Try

            ' Only Tables(0).Rows(0) is read, so any further rows the procedure returns are
            ' ignored.
            Dim ds As DataSet = Frm_FuncoesFerramentas.RetornaDataSet(Nothing, "Execute Atendimento_Suporte_Seleciona_Registro " & Conversoes.Converters.crtNumero(Codigo), True)

            If ds.Tables(0).Rows.Count = 0 Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Atendimento nao encontrado !", 3, "Master.net")
                Exit Function
            End If

            ' Each column is copied only when it is not DBNull, so a null column leaves the
            ' control's earlier content in place instead of clearing it.
            If Not IsDBNull(ds.Tables(0).Rows(0)("Resolvido")) Then chkResolvido.Checked = ds.Tables(0).Rows(0)("Resolvido")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Código Interno")) Then txtCodigoAtendimentoInterno.Text = ds.Tables(0).Rows(0)("Código Interno")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Código Atendimento")) Then txtCodigoAtendimento.Text = ds.Tables(0).Rows(0)("Código Atendimento")
            ' The date is formatted with the current culture's short date pattern. Mid then keeps
            ' at most its first 11 characters and Trim strips the surrounding spaces.
            If Not IsDBNull(ds.Tables(0).Rows(0)("Data Atendimento")) Then txtDataAtendimento.Text = Trim(Mid(CDate(ds.Tables(0).Rows(0)("Data Atendimento")).ToShortDateString(), 1, 11))
            If Not IsDBNull(ds.Tables(0).Rows(0)("Projeto")) Then txtPrograma.Text = ds.Tables(0).Rows(0)("Projeto")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Módulo")) Then cbModuloPrograma.Text = ds.Tables(0).Rows(0)("Módulo")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Versão Problema")) Then txtVersao.Text = ds.Tables(0).Rows(0)("Versão Problema")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Release Problema")) Then txtRelease.Text = ds.Tables(0).Rows(0)("Release Problema")
            ' These flags go through CStr and then CBool, so either a stored bit or a
            ' "True"/"False" string converts. Text that is neither a Boolean word nor a number
            ' throws, and the catch below aborts the load with ret still False.
            If Not IsDBNull(ds.Tables(0).Rows(0)("Testado com Ultima Versao")) Then chkTestouUltimaVersao.Checked = CBool(CStr(ds.Tables(0).Rows(0)("Testado com Ultima Versao")))
            If Not IsDBNull(ds.Tables(0).Rows(0)("Problema")) Then txtProblema.Text = ds.Tables(0).Rows(0)("Problema")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Tipo Contato")) Then txtTipoContato.Text = ds.Tables(0).Rows(0)("Tipo Contato")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Sistema Operacional")) Then cbSistemaOperacional.Text = ds.Tables(0).Rows(0)("Sistema Operacional")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Microterminal")) Then cbMicroTerminal.Text = ds.Tables(0).Rows(0)("Microterminal")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Mutilserial")) Then cbMultiSerial.Text = ds.Tables(0).Rows(0)("Mutilserial")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Access Point")) Then cbAccessPoint.Text = ds.Tables(0).Rows(0)("Access Point")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Rede")) Then chkRede.Checked = CBool(CStr(ds.Tables(0).Rows(0)("Rede")))
            If Not IsDBNull(ds.Tables(0).Rows(0)("Banda Larga")) Then chkBandaLarga.Checked = CBool(CStr(ds.Tables(0).Rows(0)("Banda Larga")))
            If Not IsDBNull(ds.Tables(0).Rows(0)("Mutilojas")) Then chkMultiLojas.Checked = CBool(CStr(ds.Tables(0).Rows(0)("Mutilojas")))
            If Not IsDBNull(ds.Tables(0).Rows(0)("Envia Caixa")) Then chkEnviaCaixa.Checked = CBool(CStr(ds.Tables(0).Rows(0)("Envia Caixa")))
            If Not IsDBNull(ds.Tables(0).Rows(0)("ECF")) Then txtModeloECF.Text = ds.Tables(0).Rows(0)("ECF")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Impressora Não Fiscal")) Then txtImpressoraNaoFiscal.Text = ds.Tables(0).Rows(0)("Impressora Não Fiscal")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Arquivos Solicitados")) Then txtBancosSolicitados.Text = ds.Tables(0).Rows(0)("Arquivos Solicitados")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Classificação")) Then cbClassificacao.Text = ds.Tables(0).Rows(0)("Classificação")
            ' Prioridade is used as a zero-based position in cbPrioridade's item list, not as its
            ' text. A value outside the loaded items throws and ends the load.
            If Not IsDBNull(ds.Tables(0).Rows(0)("Prioridade")) Then cbPrioridade.SelectedIndex = ds.Tables(0).Rows(0)("Prioridade")
            If Not IsDBNull(ds.Tables(0).Rows(0)("Quem Atendeu")) Then txtQuemAtendeu.Text = ds.Tables(0).Rows(0)("Quem Atendeu")
            ' Which control receives the person depends on which one is visible. The free-text
            ' path also takes the stored reply email. The combo path instead fills the email
            ' through EmailPessoaAtendida with ArmazenaEmpresa.
            If Not IsDBNull(ds.Tables(0).Rows(0)("Pessoa Atendida")) Then
                If txtPessoaAtendida.Visible Then
                    txtPessoaAtendida.Text = ds.Tables(0).Rows(0)("Pessoa Atendida")
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Email Resposta")) Then txtEmail.Text = ds.Tables(0).Rows(0)("Email Resposta")
                Else
                    cbPessoaAtendida.Text = ds.Tables(0).Rows(0)("Pessoa Atendida")
                    EmailPessoaAtendida(ArmazenaEmpresa)
                End If
            End If

            ' The form mode depends on chkResolvido, which was already set from the row above, so
            ' that assignment must stay ahead of this test.
            If chkResolvido.Checked Then

                If Not IsDBNull(ds.Tables(0).Rows(0)("Abandonado")) Then chkAbandonado.Checked = ds.Tables(0).Rows(0)("Abandonado")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Data Solução")) Then txtDataSolucao.Text = ds.Tables(0).Rows(0)("Data Solução")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Versão Solução")) Then txtVersaoSolucao.Text = ds.Tables(0).Rows(0)("Versão Solução")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Release Solução")) Then txtReleaseSolucao.Text = ds.Tables(0).Rows(0)("Release Solução")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Quem Resolveu")) Then txtResponsavelSolucao.Text = ds.Tables(0).Rows(0)("Quem Resolveu")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Tipo Solução")) Then txtTipoSolucao.Text = ds.Tables(0).Rows(0)("Tipo Solução")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Solução")) Then rtcSolucao.Text = ds.Tables(0).Rows(0)("Solução")

                ' A resolved call shows the solution group instead of the request group. It leaves
                ' only the listing menu enabled (F7), and makes the request text read-only before
                ' BloqueiaFRM runs.
                gbMaiorInformacao.Visible = False
                gbSolucao.Visible = True

                Frm_FuncoesFerramentas.DesbloqueiaMenu(btnMenuCarregaMaiorInformacao, Shortcut.F7)
                Frm_FuncoesFerramentas.BloqueiaMenu(btnMenuFinalizaAtendimento)

                Frm_FuncoesFerramentas.BloqueiaMenu(btnMenuGravaAtendimento)
                Frm_FuncoesFerramentas.BloqueiaMenu(btnMenuMaiorInformacao)
                Frm_FuncoesFerramentas.BloqueiaMenu(btnMenuSolucionaProblema)

                rtcMaioresInformacoes.ReadOnly = True

                BloqueiaFRM()

            Else

                ' An open call enables save (F5), request more information (F6), solve (F8) and
                ' listing (F7). Finishing stays blocked in both modes.
                gbMaiorInformacao.Visible = True
                gbSolucao.Visible = False

                Frm_FuncoesFerramentas.DesbloqueiaMenu(btnMenuCarregaMaiorInformacao, Shortcut.F7)
                Frm_FuncoesFerramentas.BloqueiaMenu(btnMenuFinalizaAtendimento)
                Frm_FuncoesFerramentas.DesbloqueiaMenu(btnMenuGravaAtendimento, Shortcut.F5)
                Frm_FuncoesFerramentas.DesbloqueiaMenu(btnMenuMaiorInformacao, Shortcut.F6)
                Frm_FuncoesFerramentas.DesbloqueiaMenu(btnMenuSolucionaProblema, Shortcut.F8)

                rtcMaioresInformacoes.ReadOnly = False

                DesbloqueiaFRM()

            End If


            'Revenda
            If Not IsDBNull(ds.Tables(0).Rows(0)("Código Revenda")) And Not IsDBNull(ds.Tables(0).Rows(0)("Revenda")) Then txtRevenda.Text = ds.Tables(0).Rows(0)("Código Revenda") & " - " & ds.Tables(0).Rows(0)("Revenda")

            'Empresa 
            If Not IsDBNull(ds.Tables(0).Rows(0)("Código Empresa")) And Not IsDBNull(ds.Tables(0).Rows(0)("Empresa")) Then txtCliente.Text = ds.Tables(0).Rows(0)("Código Empresa") & " - " & ds.Tables(0).Rows(0)("Empresa")

            ret = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' Escape goes through CloseFRM's confirmation, and e.Handled is left False. Any exception here
    ''' is swallowed.
    ''' </summary>
    Private Sub FRM_Suporte_Detalhe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex2 As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both prompts use the Yes/No buttons with a question icon. 292 adds 256 to 36, making No the
    ''' default button, so leaving an unfinished call needs an explicit Yes. The form closes only on
    ''' Yes.
    ''' </summary>
    Private Sub CloseFRM()

        Try

            If Not ArmazenaBloqueado Then
                If MsgBox("Encerrar a tela sem finalizar o atendimento ?", 292, "Master.net") = MsgBoxResult.Yes Then Me.Close()
            Else
                If MsgBox("Encerrar a tela ?", 36, "Master.net") = MsgBoxResult.Yes Then Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The Boolean result is discarded and exceptions are swallowed, so the click has no effect
    ''' beyond what ListaMaiorInformacao shows.
    ''' </summary>
    Private Sub PbMenuCarregaMaiorInformacao_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ListaMaiorInformacao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refuses while ArmazenaBloqueado is False, returning False after a message. Otherwise it
    ''' reloads the grid by txtCodigoAtendimentoInterno, so that field must already be filled by
    ''' CarregaAtendimentoTELSAREX.
    ''' </summary>
    Private Function ListaMaiorInformacao() As Boolean

        Dim ret As Boolean = False
        Try

            If Not ArmazenaBloqueado Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Este atendimento ainda nao foi finalizado, portanto nao possui maiores informacoes !", 2, "Master.net")
                Exit Function
            End If

            If Not CarregaMaiorInformacao(txtCodigoAtendimentoInterno.Text) Then
                ret = False
                Exit Function
            End If

            ret = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ret

    End Function

    Private Sub PbMenuMaiorInformacao_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            PedeMaiorInformacao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs guard checks, confirmation, save, insert, optional email and grid reload in that order.
    ''' Each failed step returns False and skips everything after it. Declining the confirmation
    ''' returns True, so callers cannot tell a decline from a completed request.
    ''' </summary>
    Private Function PedeMaiorInformacao() As Boolean

        Dim ret As Boolean = False

        Try

            If Not ArmazenaBloqueado Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Este atendimento ainda nao foi finalizado, nao e possivel solicitar maiores informacoes !", 2, "Master.net")
                Exit Function
            End If

            ' Mandatory fields are validated before the request text or the email are looked at.
            ' Each guard moves focus to the control at fault.
            If Not VerificaTxtObrigatorio() Then
                ret = False
                Exit Function
            End If

            'verifica se campo RTF foi preenchido.
            If rtcMaioresInformacoes.Text.Trim = "" Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Digite algum texto para que seja solicitado maiores informacoes !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(rtcMaioresInformacoes, False)
                Exit Function
            End If

            'verifica se email foi preenchido
            If txtEmail.Text = "" Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Email da pessoa atendida em branco, nao e possivel solicitar maiores informacoes !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(txtEmail, False)
                Exit Function
            End If

            'verifica se deseja solicitar maiores informacoes
            If Frm_FuncoesFerramentas.MontaMsgBoxLocal("Solicitar maiores informacoes ?", 4, "Master.net") = MsgBoxResult.No Then
                ret = True
                Return ret
            End If

            ' The person is taken from whichever control is visible, matching the choice made when
            ' the call was loaded.
            If txtPessoaAtendida.Visible Then
                ArmazenaPessoaAtendida = txtPessoaAtendida.Text
            Else
                ArmazenaPessoaAtendida = cbPessoaAtendida.Text
            End If

            'Atualiza problema
            If Frm_FuncoesFerramentas.AtendimentoDetalhadoUpdate(Nothing, txtCodigoAtendimento.Text, txtCodigoAtendimentoInterno.Text, ArmazenaCliente, txtProblema.Text, cbClassificacao.Text, cbPrioridade.Text, txtVersao.Text, txtRelease.Text, txtPrograma.Text, cbModuloPrograma.Text, txtModeloECF.Text, txtImpressoraNaoFiscal.Text, cbMultiSerial.Text, cbSistemaOperacional.Text, CStr(chkTestouUltimaVersao.Checked), chkRede.Checked, chkBandaLarga.Checked, cbAccessPoint.Text, cbMicroTerminal.Text, CStr(chkMultiLojas.Checked), chkEnviaCaixa.Checked, txtBancosSolicitados.Text, txtQuemAtendeu.Text, ArmazenaPessoaAtendida, txtEmail.Text, True, txtTipoContato.Text) Then
                ArmazenaAtendimentoOK = True
            Else
                ret = False
                Exit Function
            End If

            'insere maior informacao
            If Not Frm_FuncoesFerramentas.AtendimentoInformacaoInsert(Nothing, txtCodigoAtendimento.Text, txtCodigoAtendimentoInterno.Text, Now.ToShortDateString, Frm_FuncoesFerramentas.OperadorLogadoTELSAREX, rtcMaioresInformacoes.Text, True) Then
                ret = False
                Exit Function
            End If

' InputBox returns an empty string on Cancel or on a blank entry, which skips emailing. An address
' that fails ValidaEMail reopens the prompt with txtEmail.Text as its default again, not the
' rejected entry. The loop ends only on a valid or empty answer.
TestaEmail:
            'proximo passo e enviar um email para a pessoa atendida.
            Dim StrEmail As String = InputBox("Confirme o e-mail para envio", "Maiores Informacoes por e-mail", txtEmail.Text)

            If StrEmail <> "" Then

                If Not Frm_FuncoesFerramentas.ComCLS.ValidaEMail(StrEmail) Then
                    GoTo TestaEmail
                Else

                    If StrEmail <> "" Then
                        ' Two messages go out with the same subject, built from
                        ' txtCodigoAtendimento, and the same FormataEmailMaisInfo body. One goes
                        ' to the confirmed address and one to the fixed support mailbox.
                        Frm_FuncoesFerramentas.EnviaEmailSolucaoSuporte("Suporte SelleRio<suporte@helpdesk.example>", StrEmail, "Suporte SelleRio Nº " & txtCodigoAtendimento.Text & " Mais Informacoes", FormataEmailMaisInfo(), True)
                        Frm_FuncoesFerramentas.EnviaEmailSolucaoSuporte("Suporte SelleRio<suporte@helpdesk.example>", "suporte@helpdesk.example", "Suporte SelleRio Nº " & txtCodigoAtendimento.Text & " Mais Informacoes", FormataEmailMaisInfo(), True)
                    End If

                End If

            End If

            ' The grid is reloaded whether or not an email was sent, so the new request appears at
            ' the top.
            If Not CarregaMaiorInformacao(txtCodigoAtendimentoInterno.Text) Then
                ret = False
                Exit Function
            End If

            ret = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' Clears DataSource first, so a failed load leaves the grid empty instead of showing the
    ''' previous call's rows. Val keeps only the leading numeric part of Atendimento: "123abc" gives
    ''' 123, and text without leading digits gives 0.
    ''' </summary>
    Private Function CarregaMaiorInformacao(ByVal Atendimento As String) As Boolean

        Dim ret As Boolean = False

        Try

            GridControl1.DataSource = Nothing

            Dim SQL As String = ""

            SQL = "SELECT "
            SQL = SQL & vbTab & "* "
            SQL = SQL & "FROM "
            SQL = SQL & vbTab & "[Atendimento Maiores Informacoes] "
            SQL = SQL & "WHERE "
            SQL = SQL & vbTab & "[Código Interno] = " & Val(Atendimento) & " "
            SQL = SQL & "ORDER BY "
            SQL = SQL & vbTab & "[Data Solicitacao] DESC"

            ' On failure it shows a message and returns False. Exceptions are reported with their
            ' message and also return False.
            If Frm_FuncoesFerramentas.CarregaGridView(GridControl1, Nothing, SQL, "Código Maior Info", True) Then

                ret = True

            Else
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Erro ao carregar problemas anteriores do cliente !", 2, "Master.net")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ret

    End Function

End Class
