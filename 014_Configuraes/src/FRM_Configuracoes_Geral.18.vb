' Event handlers and helpers behind a general settings form: they save the print-location monitor
' table, validate and clamp entered values, and enable, disable or reset dependent controls as
' options change. TableDispalyGrava merges the location checkboxes of four sale channels into one
' set of locations, then rewrites the whole [Monitor Local] table in a single SQL batch. The three
' cash-lock radio buttons and the franchise checkbox all route through VerificaOpcaoBloqueioCaixa,
' which shares the blnLoading flag with the radio handlers so that setting Checked in code does
' not re-enter it. The connection test validates credentials first, then checks that the
' executable exists, and only then launches it. Menu items forward to the form's own save,
' printer, terminal, RF and close routines.
Imports ElroTor
Imports System.Runtime.InteropServices
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados.Util
Imports DevExpress.XtraBars

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds and runs the SQL that replaces the monitor-location table. It returns True only when
    ''' QueryExecuteBD reports success. Any exception is shown in a message box, and the function
    ''' then returns False.
    ''' </summary>
    Private Function TableDispalyGrava() As Boolean
        Dim flagRetorno As Boolean = False
        Try

            ' One flag per print location, covering Bar, Cozinha, Nenhum, Copa and Copa 2 to 10,
            ' thirteen in all. Each starts False and can only become True, so a location is kept
            ' if any enabled channel selects it.
            Dim flagBarLocImpressao As Boolean = False
            Dim flagCozinhaLocImpressao As Boolean = False
            Dim flagNenhumLocImpressao As Boolean = False
            Dim flagCopaLocImpressao As Boolean = False
            Dim flagCopa2LocImpressao As Boolean = False
            Dim flagCopa3LocImpressao As Boolean = False
            Dim flagCopa4LocImpressao As Boolean = False
            Dim flagCopa5LocImpressao As Boolean = False
            Dim flagCopa6LocImpressao As Boolean = False
            Dim flagCopa7LocImpressao As Boolean = False
            Dim flagCopa8LocImpressao As Boolean = False
            Dim flagCopa9LocImpressao As Boolean = False
            Dim flagCopa10LocImpressao As Boolean = False

            ' The batch always starts by deleting every row, so the table is fully replaced rather
            ' than merged. If no location ends up flagged, the batch is just this DELETE and the
            ' table is left empty.
            Dim sSQL As String = " DELETE [Monitor Local]" & vbCrLf

            ' A channel's location checkboxes count only while that channel's own checkbox is
            ' checked. A checked Bar box under an unchecked table channel adds nothing.
            If chkMonitor_Imprimir_Mesa.Checked Then
                If chkMonitor_Imprimir_Mesa_Bar.Checked Then
                    flagBarLocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Cozinha.Checked Then
                    flagCozinhaLocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Nenhum.Checked Then
                    flagNenhumLocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa.Checked Then
                    flagCopaLocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa2.Checked Then
                    flagCopa2LocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa3.Checked Then
                    flagCopa3LocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa4.Checked Then
                    flagCopa4LocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa5.Checked Then
                    flagCopa5LocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa6.Checked Then
                    flagCopa6LocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa7.Checked Then
                    flagCopa7LocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa8.Checked Then
                    flagCopa8LocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa9.Checked Then
                    flagCopa9LocImpressao = True
                End If
                If chkMonitor_Imprimir_Mesa_Copa10.Checked Then
                    flagCopa10LocImpressao = True
                End If
            End If

            ' The card channel repeats the same thirteen checks. Setting a flag that is already
            ' True changes nothing, so the order in which channels are read does not affect the
            ' result.
            If chkMonitor_Imprimir_Cartao.Checked Then
                If chkMonitor_Imprimir_Cartao_Bar.Checked Then
                    flagBarLocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Cozinha.Checked Then
                    flagCozinhaLocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Nenhum.Checked Then
                    flagNenhumLocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa.Checked Then
                    flagCopaLocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa2.Checked Then
                    flagCopa2LocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa3.Checked Then
                    flagCopa3LocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa4.Checked Then
                    flagCopa4LocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa5.Checked Then
                    flagCopa5LocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa6.Checked Then
                    flagCopa6LocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa7.Checked Then
                    flagCopa7LocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa8.Checked Then
                    flagCopa8LocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa9.Checked Then
                    flagCopa9LocImpressao = True
                End If
                If chkMonitor_Imprimir_Cartao_Copa10.Checked Then
                    flagCopa10LocImpressao = True
                End If
            End If
            ' Counter channel, same OR-merge. Example: the table channel with Bar, plus the
            ' counter channel with Bar and Cozinha, still gives one BAR row and one COZINHA row.
            If chkMonitor_Imprimir_Balcao.Checked Then
                If chkMonitor_Imprimir_Balcao_Bar.Checked Then
                    flagBarLocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Cozinha.Checked Then
                    flagCozinhaLocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Nenhum.Checked Then
                    flagNenhumLocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa.Checked Then
                    flagCopaLocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa2.Checked Then
                    flagCopa2LocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa3.Checked Then
                    flagCopa3LocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa4.Checked Then
                    flagCopa4LocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa5.Checked Then
                    flagCopa5LocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa6.Checked Then
                    flagCopa6LocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa7.Checked Then
                    flagCopa7LocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa8.Checked Then
                    flagCopa8LocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa9.Checked Then
                    flagCopa9LocImpressao = True
                End If
                If chkMonitor_Imprimir_Balcao_Copa10.Checked Then
                    flagCopa10LocImpressao = True
                End If
            End If

            ' Delivery channel, the last contributor to the merged flags before the INSERTs are
            ' appended.
            If chkMonitor_Imprimir_Entrega.Checked Then
                If chkMonitor_Imprimir_Entrega_Bar.Checked Then
                    flagBarLocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Cozinha.Checked Then
                    flagCozinhaLocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Nenhum.Checked Then
                    flagNenhumLocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa.Checked Then
                    flagCopaLocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa2.Checked Then
                    flagCopa2LocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa3.Checked Then
                    flagCopa3LocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa4.Checked Then
                    flagCopa4LocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa5.Checked Then
                    flagCopa5LocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa6.Checked Then
                    flagCopa6LocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa7.Checked Then
                    flagCopa7LocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa8.Checked Then
                    flagCopa8LocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa9.Checked Then
                    flagCopa9LocImpressao = True
                End If
                If chkMonitor_Imprimir_Entrega_Copa10.Checked Then
                    flagCopa10LocImpressao = True
                End If
            End If

            ' One INSERT per flagged location, each with a fixed location label. PrimaryStation
            ' comes from the location's own combo and SlaveStation from its matching _S combo,
            ' both passed through Util.Numero.banco before being concatenated.
            If flagBarLocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('BAR', " & Util.Numero.banco(cbBar.Text, False) & ", " & Util.Numero.banco(cbBar_S.Text, False) & ") " & vbCrLf
            End If
            If flagCozinhaLocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COZINHA', " & Util.Numero.banco(cbCozinha.Text, False) & ", " & Util.Numero.banco(cbCozinha_S.Text, False) & ") " & vbCrLf
            End If
            If flagNenhumLocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('NENHUM', " & Util.Numero.banco(cbNenhum.Text, False) & ", " & Util.Numero.banco(cbNenhum_S.Text, False) & ") " & vbCrLf
            End If
            ' Plain 'COPA' is written without a number, while the following ones are 'COPA 2' to
            ' 'COPA 10' with a space, so readers of the table must match these exact labels.
            If flagCopaLocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA', " & Util.Numero.banco(cbCopa.Text, False) & ", " & Util.Numero.banco(cbCopa_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa2LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 2', " & Util.Numero.banco(cbCopa2.Text, False) & ", " & Util.Numero.banco(cbCopa2_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa3LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 3', " & Util.Numero.banco(cbCopa3.Text, False) & ", " & Util.Numero.banco(cbCopa3_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa4LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 4', " & Util.Numero.banco(cbCopa4.Text, False) & ", " & Util.Numero.banco(cbCopa4_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa5LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 5', " & Util.Numero.banco(cbCopa5.Text, False) & ", " & Util.Numero.banco(cbCopa5_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa6LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 6', " & Util.Numero.banco(cbCopa6.Text, False) & ", " & Util.Numero.banco(cbCopa6_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa7LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 7', " & Util.Numero.banco(cbCopa7.Text, False) & ", " & Util.Numero.banco(cbCopa7_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa8LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 8', " & Util.Numero.banco(cbCopa8.Text, False) & ", " & Util.Numero.banco(cbCopa8_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa9LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 9', " & Util.Numero.banco(cbCopa9.Text, False) & ", " & Util.Numero.banco(cbCopa9_S.Text, False) & ") " & vbCrLf
            End If
            If flagCopa10LocImpressao Then
                sSQL &= " INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('COPA 10', " & Util.Numero.banco(cbCopa10.Text, False) & ", " & Util.Numero.banco(cbCopa10_S.Text, False) & ") " & vbCrLf
            End If

            ' The DELETE and all INSERTs go to the database in one call against Modulo.redeConfig,
            ' and that call's Boolean becomes the function result.
            If DBUtil.QueryExecuteBD(Modulo.redeConfig, sSQL, False, True, False) Then
                flagRetorno = True
            Else
                flagRetorno = False
            End If

        Catch ex As Exception
            ' On exception flagRetorno keeps its initial False, so callers see a failed save.
            MsgBox(ex.Message)
        End Try
        Return flagRetorno
    End Function

    ''' <summary>
    ''' Returns True only when the name in CbNome equals Configuracoes.Config.ConsultaNomePC,
    ''' compared after converting both to upper case. Any exception is shown and the result stays
    ''' False.
    ''' </summary>
    Private Function MinhaConfiguracao() As Boolean
        Dim Retorno As Boolean = False
        Try
            If UCase(CbNome.Text) = UCase(Configuracoes.Config.ConsultaNomePC) Then
                Retorno = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Keeps the two block-generation options mutually exclusive. Unchecking one never re-checks
    ''' the other, so both may be off. Clearing the other box fires its handler, which does nothing
    ''' on uncheck, so there is no loop.
    ''' </summary>
    Private Sub chkGeraBlocoHFev_CheckedChanged(sender As Object, e As EventArgs) Handles chkGeraBlocoHFev.CheckedChanged
        If chkGeraBlocoHFev.Checked = True Then
            chkGeraBlocoHMensal.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above, so whichever box was checked last wins.
    ''' </summary>
    Private Sub chkGeraBlocoHMensal_CheckedChanged(sender As Object, e As EventArgs) Handles chkGeraBlocoHMensal.CheckedChanged
        If chkGeraBlocoHMensal.Checked = True Then
            chkGeraBlocoHFev.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Limits the start time to no later than noon.
    ''' </summary>
    Private Sub txtHoraInicioInventarioSPED_EditValueChanged(sender As Object, e As EventArgs) Handles txtHoraInicioInventarioSPED.EditValueChanged
        Dim dHorario As DateTime = txtHoraInicioInventarioSPED.Time

        ' Formatting to HH:mm:ss and parsing again drops the date part, so both sides carry the
        ' same date and only the time of day is compared. Example: 13:30:00 is reset to 12:00:00,
        ' while exactly 12:00:00 is allowed.
        If Convert.ToDateTime(dHorario.ToString("HH:mm:ss")) > Convert.ToDateTime("12:00:00") Then
            ' Assigning Time raises EditValueChanged again, but 12:00:00 is not greater than
            ' itself, so the second pass changes nothing.
            txtHoraInicioInventarioSPED.Time = Convert.ToDateTime("12:00:00")
        End If
    End Sub
    ''' <summary>
    ''' Trims the user and password boxes in place, so the trimmed text is what later goes on the
    ''' command line. After trimming, any remaining inner space rejects the input with a message. If
    ''' an exception occurs, the function falls through to its default False.
    ''' </summary>
    Private Function ValidaUsuarioConecta() As Boolean
        Try
            txtUsuarioConecta.Text = txtUsuarioConecta.Text.Trim
            txtSenhaConecta.Text = txtSenhaConecta.Text.Trim

            If InStr(txtUsuarioConecta.Text, " ") > 0 Or InStr(txtSenhaConecta.Text, " ") > 0 Then
                MsgBox("Usuário e Senha para login no Bematech Conecta não podem conter espaços em branco.", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Return False
            End If

            Return True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same rule for the proxy user, password and domain. The domain is checked but not trimmed, so
    ''' a leading or trailing space in it is also rejected. An exception falls through to the
    ''' default False.
    ''' </summary>
    Private Function ValidaProxyConecta() As Boolean
        Try
            txtUsuarioConectaProxy.Text = txtUsuarioConectaProxy.Text.Trim
            txtSenhaConectaProxy.Text = txtSenhaConectaProxy.Text.Trim

            If InStr(txtUsuarioConectaProxy.Text, " ") > 0 Or InStr(txtSenhaConectaProxy.Text, " ") > 0 Or InStr(txtDominioConectaProxy.Text, " ") > 0 Then
                MsgBox("Usuário, Senha e Domínio para o proxy não podem conter espaços em branco.", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Return False
            End If

            Return True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Runs the checks in order: user credentials, proxy credentials, then presence of the
    ''' executable. Each failure exits before anything is launched.
    ''' </summary>
    Private Sub btnTestarLoginConecta_Click(sender As Object, e As EventArgs) Handles btnTestarLoginConecta.Click
        Try

            If Not ValidaUsuarioConecta() Then
                Exit Sub
            End If
            If Not ValidaProxyConecta() Then
                Exit Sub
            End If

            ' Dir returns an empty string when the fixed path does not exist, which stops the test
            ' with a warning.
            If Dir("C:\ms\misterchefnet\MelneLix.exe") = "" Then
                MsgBox("Arquivo MelneLix.exe não foi encontrado, favor verificar!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' Launches the executable minimized with us:, pw:, usp:, pwp: and dm: arguments taken
            ' from the trimmed boxes. Shell returns without waiting, so this handler never sees
            ' the login result.
            Shell("C:\ms\misterchefnet\MelneLix.exe us:" & txtUsuarioConecta.Text & " pw:" & txtSenhaConecta.Text & " usp:" & txtUsuarioConectaProxy.Text & " pwp:" & txtSenhaConectaProxy.Text & " dm:" & txtDominioConectaProxy.Text, AppWinStyle.MinimizedFocus)

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub chkVendas_Trazer_Itens_Como_Transferidos_CheckedChanged(sender As Object, e As EventArgs) Handles chkVendas_Trazer_Itens_Como_Transferidos.CheckedChanged

    End Sub

    ''' <summary>
    ''' Unchecking scheduled delivery zeroes the deposit percentage, clears the message and disables
    ''' both fields. Checking only re-enables them and leaves their current values.
    ''' </summary>
    Private Sub chkEntrega_Habilitar_Entrega_Programada_CheckedChanged(sender As Object, e As EventArgs) Handles chkEntrega_Habilitar_Entrega_Programada.CheckedChanged
        If chkEntrega_Habilitar_Entrega_Programada.Checked = False Then
            txt_EP_Sinal.Text = 0
            txt_EP_MSG.Text = ""
            txt_EP_Sinal.Enabled = False
            txt_EP_MSG.Enabled = False
        Else
            txt_EP_Sinal.Enabled = True
            txt_EP_MSG.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Applies only while the withdrawal request option is checked. The amount must be numeric and
    ''' greater than zero, otherwise e.Cancel keeps focus in the field. Non-numeric text is first
    ''' reset to "0,00", whose comma decimal is parsed according to the current culture. Example:
    ''' "0" or "-5" is blocked, while "150,00" passes under a comma-decimal culture.
    ''' </summary>
    Private Sub txtControle_Valor_Sangria_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtControle_Valor_Sangria.Validating
        If chkControle_Solicitar_Sangria.Checked Then
            If IsNumeric(txtControle_Valor_Sangria.Text) Then
                If Convert.ToDouble(txtControle_Valor_Sangria.Text) <= 0 Then
                    MsgBox("Preencha o valor máximo de recebimento em dinheiro permitido no caixa.", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    e.Cancel = True
                End If
            Else
                txtControle_Valor_Sangria.Text = "0,00"
                MsgBox("Preencha o valor máximo de recebimento em dinheiro permitido no caixa.", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                e.Cancel = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Unchecking resets the amount to "0,00", which the Validating rule then ignores because the
    ''' option is off. Checking moves focus to the field, so its Validating check runs when the user
    ''' leaves it.
    ''' </summary>
    Private Sub chkControle_Solicitar_Sangria_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkControle_Solicitar_Sangria.CheckedChanged
        If chkControle_Solicitar_Sangria.Checked = False Then
            txtControle_Valor_Sangria.Text = "0,00"
        Else
            txtControle_Valor_Sangria.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Accepts a blank value or a number from 0 to 100 inclusive. Non-blank text that is not
    ''' numeric fails. Example: "100" passes, "101" fails, "abc" fails and "" passes. One message is
    ''' shown on failure. An exception is logged and also returns False.
    ''' </summary>
    Private Function testaPercentual_Sinal() As Boolean
        Dim Retorno As Boolean = True
        Try
            If IsNumeric(txt_EP_Sinal.Text) Then
                If Convert.ToDouble(txt_EP_Sinal.Text) < 0 Or Convert.ToDouble(txt_EP_Sinal.Text) > 100 Then
                    Retorno = False
                End If
            Else
                If txt_EP_Sinal.Text.Trim.Length > 0 Then
                    Retorno = False
                End If
            End If
            If Not Retorno Then
                MsgBox("% Sinal mínimo obrigatório inválido!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "% Sinal mínimo obrigatório inválido!", True)
            Retorno = False
        End Try
        Return Retorno
    End Function

    Private Sub btnRelGerenciais_Click(sender As Object, e As EventArgs) Handles btnRelGerenciais.Click
        Try
            ' Opens the managerial-report settings dialog modally. Using disposes the form once
            ' the dialog closes.
            Using FRM As New FRM_Configuracoes_Rel_Gerencial
                FRM.ShowDialog()
            End Using
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Casts the given item to ItemCombo and returns its ValueMember. Nothing in gives Nothing out,
    ''' while an object of another type makes DirectCast throw.
    ''' </summary>
    Private Function GetSelectedValue(ByVal comboSelectItem As Object) As Object

        Dim comboItem As ItemCombo
        GetSelectedValue = Nothing
        comboItem = DirectCast(comboSelectItem, ItemCombo)

        If comboItem IsNot Nothing Then GetSelectedValue = comboItem.ValueMember

    End Function

    ''' <summary>
    ''' Linear search that returns the index of the first ItemCombo whose ValueMember equals valor.
    ''' When nothing matches, the loop ends without Return and the function yields the Integer
    ''' default 0. Every item must be an ItemCombo, or DirectCast throws.
    ''' </summary>
    Private Function SelecionaItem(ByVal combo As ComboBox, ByVal valor As Object) _
                As Integer

        Dim i As Integer
        Dim comboItem As ItemCombo

        For i = 0 To combo.Items.Count - 1
            comboItem = DirectCast(combo.Items(i), ItemCombo)
            If comboItem.ValueMember = valor Then
                Return i
            End If
        Next

    End Function

    ''' <summary>
    ''' The blnLoading guard matters because VerificaOpcaoBloqueioCaixa sets the radio buttons'
    ''' Checked values, which raises these handlers again. While it runs, those calls are ignored.
    ''' </summary>
    Private Sub rbTravamentoCaixaNumero_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTravamentoCaixaNumero.CheckedChanged
        If blnLoading = False Then
            VerificaOpcaoBloqueioCaixa(1)
        End If
    End Sub

    ''' <summary>
    ''' Applies one of three cash-lock modes: 1 for a count of pending closings, 2 for a monthly
    ''' closing day, and 3 for a maximum pending amount. Any other value, such as 0, clears all
    ''' radios, resets all three fields and disables them. blnLoading is held True for the whole
    ''' update and then cleared.
    ''' </summary>
    Public Sub VerificaOpcaoBloqueioCaixa(ByVal OpcaoBloqueioCaixa As Integer)
        blnLoading = True
        ' Comparison binds tighter than And, so each radio is checked only when its mode is
        ' selected and the franchise checkbox is on. Example: mode 2 with the franchise box off
        ' leaves every radio unchecked, but the day combo is still enabled.
        Me.rbTravamentoCaixaNumero.Checked = OpcaoBloqueioCaixa = 1 And chkCaixa_Controle_Envio_Fechamento_Franquia.Checked
        Me.rbTravamentoCaixaMensal.Checked = OpcaoBloqueioCaixa = 2 And chkCaixa_Controle_Envio_Fechamento_Franquia.Checked
        Me.rbFechamentoCaixaMaximo.Checked = OpcaoBloqueioCaixa = 3 And chkCaixa_Controle_Envio_Fechamento_Franquia.Checked

        ' Fields that belong to the modes not chosen are reset to "0" or to the first day entry,
        ' so stale values from a previous mode are not saved.
        If OpcaoBloqueioCaixa <> 1 Then
            Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Text = "0"
        End If
        If OpcaoBloqueioCaixa <> 2 Then
            Me.cbFechamentoCaixaDia.SelectedIndex = 0
        End If
        If OpcaoBloqueioCaixa <> 3 Then
            Me.txtCaixa_N_Maxima_Pendencia.Text = "0"
        End If

        ' Only the field of the chosen mode stays editable. With mode 0 all three are disabled.
        Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos.Enabled = OpcaoBloqueioCaixa = 1
        Me.cbFechamentoCaixaDia.Enabled = OpcaoBloqueioCaixa = 2
        Me.txtCaixa_N_Maxima_Pendencia.Enabled = OpcaoBloqueioCaixa = 3
        blnLoading = False
    End Sub

    ''' <summary>
    ''' Turning off the request for consumer data also turns off the CPF-only and counter-receipt
    ''' options. Turning it on leaves them as they were. Errors are logged.
    ''' </summary>
    Private Sub chkVendas_Pedir_Dados_Consumidor_ECF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVendas_Pedir_Dados_Consumidor_ECF.CheckedChanged
        Dim SQL As String = ""
        Try
            If Me.chkVendas_Pedir_Dados_Consumidor_ECF.Checked = False Then
                Me.chkPedirSomenteCPF.Checked = False
                Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Checked = False
            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub rbTravamentoCaixaMensal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTravamentoCaixaMensal.CheckedChanged
        If blnLoading = False Then
            VerificaOpcaoBloqueioCaixa(2)
        End If
    End Sub

    Private Sub rbFechamentoCaixaMaximo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFechamentoCaixaMaximo.CheckedChanged
        If blnLoading = False Then
            VerificaOpcaoBloqueioCaixa(3)
        End If
    End Sub

    ''' <summary>
    ''' Always passes 0, whatever the new state. Toggling the franchise box therefore clears the
    ''' mode, and the user must pick a radio again, which then calls with 1, 2 or 3.
    ''' </summary>
    Private Sub chkCaixa_Controle_Envio_Fechamento_Franquia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCaixa_Controle_Envio_Fechamento_Franquia.CheckedChanged
        VerificaOpcaoBloqueioCaixa(0)
    End Sub

    ''' <summary>
    ''' Each menu item only forwards to one of the form's own routines, so behaviour changes belong
    ''' in the called method.
    ''' </summary>
    Private Sub btnMenuGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        atualiza()
    End Sub

    Private Sub btnMenuImpressoras_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuImpressoras.ItemClick
        impressoraConfigura()
    End Sub

    Private Sub btnMenuTerminais_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuTerminais.ItemClick
        terminalConfigfura()
    End Sub

    Private Sub btnMenuComandasRF_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuComandasRF.ItemClick
        radioConfigura()
    End Sub

    ''' <summary>
    ''' The method name does not match its control. The Handles clause ties it to btnFim, which
    ''' closes the form through fecha.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFim.ItemClick
        fecha()
    End Sub

    ''' <summary>
    ''' All ten integration controls follow the checkbox's state. Disabling them keeps the values
    ''' they already hold.
    ''' </summary>
    Private Sub chkHabilitarSocioTorcedor_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitarSocioTorcedor.CheckedChanged

        txtCaminhoIntegracaoSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        btnPesquisarCaminhoIntegracaoSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        txtNomeArquivoAssociadoSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        txtNomeArquivoProdutoSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        txtServidorFTPSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        txtPortaFTPSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        txtUsuarioFTPSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        txtSenhaFTPSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        txtCaminhoSaidaIntegracaoSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
        btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.Enabled = chkHabilitarSocioTorcedor.Checked
    End Sub

    ''' <summary>
    ''' The folder browser starts at the current path. Any result other than Cancel copies the
    ''' chosen folder back into the text box.
    ''' </summary>
    Private Sub btnPesquisarCaminhoIntegracaoSocioTorcedor_Click(sender As Object, e As EventArgs) Handles btnPesquisarCaminhoIntegracaoSocioTorcedor.Click
        Dim FBD As New FolderBrowserDialog
        FBD.SelectedPath = txtCaminhoIntegracaoSocioTorcedor.Text

        If FBD.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtCaminhoIntegracaoSocioTorcedor.Text = FBD.SelectedPath
        End If
    End Sub


End Class
