' Holds the save, close, test and keyboard logic of a Windows form for order-printing and RF
' terminal settings. On save, ConfiguracaoUpdateBD checks the form fields and asks for
' confirmation. It then writes the general RF settings to a fixed INI file and the selected
' printer's settings to a per-sector INI file. When the machine in CbNome is not the local
' computer, the printer settings go through ComCLS.ConfiguracaoIniInsert instead of a direct INI
' write. The serial and test handlers only run for the local computer, changing the sector reloads
' the printer data, and Enter moves focus like Tab.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports Util
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Configuracoes_Comandas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the first Paint so cbSetor gets the initial focus once per form instance; nothing
    ''' here clears it.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    ' ************** SubRotinas e Funções ****************

    Private Function ConfiguracaoUpdateBD() As Boolean
        Try

            ' Set before any check so that each early Exit Function and the Catch path return
            ' False.
            ConfiguracaoUpdateBD = False

            ' Now is turned into a string using the current culture. It is taken again after
            ' confirmation, so the timestamp passed with the remote writes is the moment the user
            ' said Yes.
            Dim Data As String = Now


            Dim url As String

            ' The checks run in a fixed order and stop at the first failure with its own message,
            ' so only one problem is reported per attempt.
            If cbSetor.Text = "" Then
                MsgBox("Cadastre algum setor !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If txtLicenca.Text = "" Then
                MsgBox("Preencha o campo licença !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Or does not short-circuit, so CDblMister runs on the text even when it is empty. An
            ' empty field and a field converting to 0 are both rejected.
            If txtRFInicial.Text = "" Or CDblMister(txtRFInicial.Text) = 0 Then
                MsgBox("Preencha o campo RF Inicial !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If txtRFFinal.Text = "" Or CDblMister(txtRFFinal.Text) = 0 Then
                MsgBox("Preencha o campo RF Final !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Compares numerically rather than as text, so "9" to "10" is accepted even though
            ' "10" sorts before "9" as a string.
            If CDblMister(txtRFFinal.Text) < CDblMister(txtRFInicial.Text) Then
                MsgBox("O campo RF Final náo pode ser menor que o inicial !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Checks the difference of the two values, not the count of terminals. With RF Inicial
            ' 10 and RF Final 35 the difference is 25, which passes when Licenca_RF is 25 even
            ' though the range holds 26 numbers.
            If CDblMister(txtRFFinal.Text) - CDblMister(txtRFInicial.Text) > Licenca_RF Then
                MsgBox("Intervalo de terminais maior que o de licença permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Nothing is written until the user confirms, so a No leaves both INI files untouched.
            If MsgBox("Gravar as configurações ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gravar") = vbYes Then
                Data = Now
            Else

                ConfiguracaoUpdateBD = False
                Exit Function

            End If


            ' The general RF settings always go to this fixed local file, whichever machine is
            ' selected in CbNome.
            url = "C:\Ms\Misterchefnet\rf.ini"

            ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Serial", cbPortaX64.Text, url)

            ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Licenca", txtLicenca.Text, url)

            ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "RF Inicial", txtRFInicial.Text, url)

            ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "RF Final", txtRFFinal.Text, url)

            ' Check boxes are stored as "1" or "0" rather than True/False text.
            If chk2500.Checked = True Then
                ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "2500", "1", url)
            Else
                ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "2500", "0", url)
            End If

            If chkConferencia.Checked = True Then
                ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "CONFERENCIA", "1", url)
            Else
                ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "CONFERENCIA", "0", url)
            End If


            ComCLS.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Venda", cbVenda.Text, url)


            ' Each sector has its own file, named from the sector's SelectedValue. For example, a
            ' value of 3 gives Setor3.ini, and the printer test handlers build the same path.
            url = "C:\Ms\Comandas\Setores\Setor" & cbSetor.SelectedValue & ".ini"


            ' The case-insensitive name match decides whether to write this machine's sector file
            ' directly. For any other machine, the same keys are handed to ConfiguracaoIniInsert
            ' together with redeConfig and the Data timestamp.
            If UCase(CbNome.Text) = UCase(Config.ConsultaNomePC) Then

                ' A hidden machine combo means the printer belongs to the local computer, so its
                ' own name is stored as Maquina.
                If CbPadraoComputador.Visible = True Then
                    ' Every key goes into a section named after the selected printer, so each
                    ' printer of a sector keeps its settings apart in the same file.
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Maquina", CbPadraoComputador.Text, url)
                Else
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Maquina", Config.ConsultaNomePC, url)
                End If


                ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Porta", CbPadraoPorta.Text, url)

                ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Modelo", CbPadraoImpressora.Text, url)

                ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Tentativas", cbPadraoTentativas.Text, url)
                ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "IP", txtIP.Text, url)

                ' Only the exact text "Sim" stores "1". Any other text, including an empty combo,
                ' stores "0".
                If cbPadraoCorte.Text = "Sim" Then
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Corte", "1", url)
                Else
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Corte", "0", url)
                End If

                If cbPadraoChecagem.Text = "Sim" Then
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Checar Porta", "1", url)
                Else
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Checar Porta", "0", url)
                End If

                ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Avanco", cbPadraoAvanco.Text, url)

                If chkAuxiliar.Checked = True Then
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Auxiliar", "1", url)
                Else
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Auxiliar", "0", url)
                End If

                ' The auxiliary machine follows the same rule as the main one: a hidden combo
                ' means the local computer name is used.
                If CbAuxiliarComputador.Visible = True Then
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "MaquinaAux", CbAuxiliarComputador.Text, url)
                Else
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "MaquinaAux", Config.ConsultaNomePC, url)
                End If
                ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "PortaAux", CbAuxiliarPorta.Text, url)
                ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "ModeloAux", CbAuxiliarImpressora.Text, url)
                ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "IPAux", txtIPAux.Text, url)


                ' A blank production-point name falls back to the printer's own name, so the key
                ' is never written empty.
                If TxtNomePontoProducao.Text = "" Then
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "NomePontoProducao", CbImpressoraSelecionada.Text, url)
                Else
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "NomePontoProducao", TxtNomePontoProducao.Text, url)
                End If

                If chkExpandido.Checked = True Then
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Expandido", "1", url)
                Else
                    ComCLS.EscreveDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Expandido", "0", url)
                End If
            Else


                ' This branch mirrors the direct writes key by key. Adding a key to one branch
                ' without the other would leave local and remote configuration out of step.
                If CbPadraoComputador.Visible = True Then
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Maquina", CbPadraoComputador.Text, url)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Maquina", Config.ConsultaNomePC, url)
                End If


                ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Porta", CbPadraoPorta.Text, url)

                ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Modelo", CbPadraoImpressora.Text, url)

                ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Tentativas", cbPadraoTentativas.Text, url)
                ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "IP", txtIP.Text, url)

                If cbPadraoCorte.Text = "Sim" Then
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Corte", "1", url)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Corte", "0", url)
                End If

                If cbPadraoChecagem.Text = "Sim" Then
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Checar Porta", "1", url)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Checar Porta", "0", url)
                End If

                ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Avanco", cbPadraoAvanco.Text, url)

                If chkAuxiliar.Checked = True Then
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Auxiliar", "1", url)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Auxiliar", "0", url)
                End If

                If CbAuxiliarComputador.Visible = True Then
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "MaquinaAux", CbAuxiliarComputador.Text, url)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "MaquinaAux", Config.ConsultaNomePC, url)
                End If
                ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "PortaAux", CbAuxiliarPorta.Text, url)
                ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "ModeloAux", CbAuxiliarImpressora.Text, url)
                ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "IPAux", txtIPAux.Text, url)

                If TxtNomePontoProducao.Text = "" Then
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "NomePontoProducao", CbImpressoraSelecionada.Text, url)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "NomePontoProducao", TxtNomePontoProducao.Text, url)
                End If


                If chkExpandido.Checked = True Then
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Expandido", "1", url)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, Data, "IMPRESSORA " & CbImpressoraSelecionada.Text, "Expandido", "0", url)
                End If
            End If

            ' Reached only after all writes, so these record the model indexes that were actually
            ' saved.
            ModeloPadraoAnterior = CbPadraoImpressora.SelectedIndex
            ModeloAuxiliarAnterior = CbAuxiliarImpressora.SelectedIndex

            MsgBox("Configurações gravadas !", MsgBoxStyle.Information, Config.paf_nome)

            ' Reloads the printer fields from the saved configuration before LimpaeFoco resets the
            ' printer selection.
            ComandoPreencheIMP()

            LimpaeFoco(CbImpressoraSelecionada, False)

            ConfiguracaoUpdateBD = True
        Catch ex As Exception
            ' The error is both shown and logged. The function still returns the initial False,
            ' though some keys may already have been written before the failure.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing needs a Yes at the prompt, and any exception is swallowed so the form simply stays
    ''' open.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            If MsgBox("Fechar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then
                Me.Close()

            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Enter on the auxiliary check box jumps straight to the auxiliary port. Handled stays False,
    ''' so the key is not marked as consumed.
    ''' </summary>
    Private Sub chkAuxiliar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkAuxiliar.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CbAuxiliarPorta.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Serial settings can only be changed for the local computer. The name comparison ignores
    ''' case, so "caixa1" matches "CAIXA1".
    ''' </summary>
    Private Sub PBMenuConfigSerialPadrao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If UCase(CbNome.Text) <> UCase(Config.ConsultaNomePC) Then
                MsgBox("Não é possível configurar serial de outro computador !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            If CbPadraoPorta.Text <> "" Then
                Dim porta As String = CbPadraoPorta.Text

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same local-computer restriction as the main printer's serial handler, applied to the
    ''' auxiliary port.
    ''' </summary>
    Private Sub PBMenuConfigSerialAuxiliar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If UCase(CbNome.Text) <> UCase(Config.ConsultaNomePC) Then
                MsgBox("Não é possível configurar serial de outro computador !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            If CbAuxiliarPorta.Text <> "" Then
                Dim porta As String = CbAuxiliarPorta.Text

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Printing tests is limited to the local computer, because the test reads the sector INI from
    ''' a local path.
    ''' </summary>
    Private Sub PbMenuTestaSelecionada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            If UCase(CbNome.Text) <> UCase(Config.ConsultaNomePC) Then
                MsgBox("Não é possível testar impressora de outro computador !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' Proceeds only when the input box returns True; the chosen count is then read from
            ' ComCLS.RespostaInputBox.
            If ComCLS.TelaInputBoxPadrao("Quantos testes deseja imprimir?", "Teste de impressora", "1", "50") Then

                ' CInt throws on a non-numeric answer, and the empty Catch then ends the handler
                ' without any message. The printer name, sector file path, sector value and model
                ' are passed so the test can read the saved section.
                If ComCLS.TesteImpressora(CInt(ComCLS.RespostaInputBox), CbImpressoraSelecionada.Text, "C:\Ms\Comandas\Setores\Setor" & cbSetor.SelectedValue & ".ini", cbSetor.SelectedValue, CbPadraoImpressora.Text) = False Then
                    MsgBox("Erro no envio de teste para impressora: " & CbImpressoraSelecionada.Text, MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Sub
                End If

                MsgBox("Teste enviado para a impressora !", MsgBoxStyle.Information, "Mistrer Chef.net")
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same local-only check, count prompt and single-printer test call as
    ''' PbMenuTestaSelecionada_Click.
    ''' </summary>
    Private Sub PBMenuTesteGeral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


            If UCase(CbNome.Text) <> UCase(Config.ConsultaNomePC) Then
                MsgBox("Não é possível testar impressora de outro computador !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            If ComCLS.TelaInputBoxPadrao("Quantos testes deseja imprimir?", "Teste de impressora", "1", "50") Then

                If ComCLS.TesteImpressora(CInt(ComCLS.RespostaInputBox), CbImpressoraSelecionada.Text, "C:\Ms\Comandas\Setores\Setor" & cbSetor.SelectedValue & ".ini", cbSetor.SelectedValue, CbPadraoImpressora.Text) = False Then
                    MsgBox("Erro no envio de teste para impressora: " & CbImpressoraSelecionada.Text, MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Sub
                End If

                MsgBox("Teste enviado para a impressora !", MsgBoxStyle.Information, "Mistrer Chef.net")
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Configuracoes_Comandas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            ' Paint runs on every redraw, so focus is given to cbSetor only on the first
            ' paint.
            If Not FocoInicialDado Then
                FocoInicialDado = True
                cbSetor.Focus()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Configuracoes_Comandas_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    End Sub


    ''' <summary>
    ''' Changing the sector resets the printer choice to its first entry before reloading. If that
    ''' list is empty, setting index 0 throws, and the empty Catch then skips ComandoPreencheIMP.
    ''' </summary>
    Private Sub cbSetor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSetor.SelectedIndexChanged
        Try
            CbImpressoraSelecionada.SelectedIndex = 0
            ComandoPreencheIMP()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler is shared by the listed combos and check boxes so that Enter moves to the next
    ''' control in tab order.
    ''' </summary>
    Private Sub cbModeloMT_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cbPadraoAvanco.KeyPress, cbPadraoTentativas.KeyPress, cbPadraoCorte.KeyPress, CbPadraoImpressora.KeyPress, CbPadraoPorta.KeyPress, CbPadraoComputador.KeyPress, chkAuxiliar.KeyPress, CbAuxiliarComputador.KeyPress, CbAuxiliarPorta.KeyPress, cbSetor.KeyPress, cbPortaX64.KeyPress, cbVenda.KeyPress, chk2500.KeyPress, chkConferencia.KeyPress
        Try
            ' Chr(13) is the Enter character. Marking it handled stops the control from processing
            ' it further after the Tab has been sent.
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try

    End Sub
End Class
