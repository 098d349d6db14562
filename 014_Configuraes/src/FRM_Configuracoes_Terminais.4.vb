' Saves the terminal configuration screen. ConfiguracaoUpdateBD first validates the
' model-dependent fields and the MT range against Licenca_MT, then asks the user to confirm. It
' then writes general, collector and per-terminal operation keys to ConfigIniPadrao, and shortcut
' keys to ArquivoTerminaisINI. Printer keys are written straight to the INI when CbNome names this
' PC, and are handed to ComCLS.ConfiguracaoIniInsert otherwise. For the terminal models it finally
' refreshes ProjDllVB.dll and its companion files in the Windows system directory, and it returns
' True only when every step, including those copies, completed.
Imports Util.Conversoes
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Controles
Partial Public Class FRM_Configuracoes_Terminais
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every early Exit Function returns False because of the assignment below. Validation failures
    ''' leave the files untouched. A failed DLL copy also returns False, but only after all INI keys
    ''' have already been written, so a False result does not mean nothing changed on disk.
    ''' </summary>
    Private Function ConfiguracaoUpdateBD() As Boolean

        ' Set to the current time, implicitly converted to text, once the user confirms. Only the
        ' other-computer printer branch uses it, passing it to ConfiguracaoIniInsert.
        Dim DataGravaINI As String

        ' Default result for each Exit Function path and for the outer Catch.
        ConfiguracaoUpdateBD = False

        ' Any exception not handled by the inner Try blocks reaches the outer Catch, which shows
        ' and logs it and leaves the result False.
        Try

            '---------------------------------
            'Se terminal, valida terminal inicial e final
            '---------------------------------

            If cbModeloMT.Text = "GRADUAL" Then


                '---------------------------------

                '------------------------------

                If txtEnderecoParalela.Text = "" Then
                    ' Only the exact text GRADUAL takes this branch. GRADUAL TCP/IP and BEMATECH
                    ' FIT fall to the Else and must supply a serial port and channels instead.
                    ' Here the parallel address only has to be non-empty; its format is not
                    ' checked.
                    MsgBox("Endereço da paralela inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtEnderecoParalela, False)
                    Exit Function
                End If

                '------------------

                If txtTempoDelay.Text = "" Then
                    ' The delay is only required for GRADUAL, yet its text is written to the Timer
                    ' key further down for every model.
                    MsgBox("Tempo delay inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtTempoDelay, False)
                    Exit Function
                End If

            Else

                ' Non-GRADUAL models need a collector serial port. Serial and CanaisHub are still
                ' written further down for every model, including GRADUAL, with whatever these
                ' combo boxes hold.
                If cbPortaColleter.Text = "" Then
                    MsgBox("Serial inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(cbPortaColleter, False)
                    Exit Function
                End If

                If cbCanais.Text = "" Then
                    MsgBox("Canais inválidos !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(cbCanais, False)
                    Exit Function
                End If

            End If

            '------------------------------

            If txtMTInicial.Text = "" Then
                ' The MT checks run for every model and, unlike the checks above, do not move
                ' focus to the field.
                MsgBox("Preencha o campo MT Inicial !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            ElseIf txtMTFinal.Text = "" Then
                MsgBox("Preencha o campo MT Final !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            ElseIf CDblMister(txtMTFinal.Text) < CDblMister(txtMTInicial.Text) Then
                MsgBox("O campo MT Final náo pode ser menor que o inicial !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            ElseIf CDblMister(txtMTFinal.Text) - CDblMister(txtMTInicial.Text) > Licenca_MT Then
                MsgBox("Intervalo de terminais maior que o de licença permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Answering No sets the result to False and leaves before anything is written.
            ' Answering Yes stamps DataGravaINI with Now.
            If MsgBox("Gravar as configurações ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Gravar") = MsgBoxResult.Yes Then DataGravaINI = Now Else ConfiguracaoUpdateBD = False : Exit Function

            '---------------------------------

            ComCLS.WriteFileINI("CONFIGURACOES GERAIS", "Modelo", cbModeloMT.Text, ConfigIniPadrao)

            ' These general keys live in a single shared section of ConfigIniPadrao and overwrite
            ' the previous values for all terminals.
            ComCLS.WriteFileINI("CONFIGURACOES GERAIS", "Venda", cbVenda.Text, ConfigIniPadrao)

            ComCLS.WriteFileINI("CONFIGURACOES GERAIS", "Terminal Inicial", txtMTInicial.Text, ConfigIniPadrao)

            ComCLS.WriteFileINI("CONFIGURACOES GERAIS", "Terminal Final", txtMTFinal.Text, ConfigIniPadrao)

            '--------------------------------

            ComCLS.WriteFileINI("CONFIGURACOES COLLETER", "Serial", cbPortaColleter.Text, ConfigIniPadrao)

            ' Serial and CanaisHub are saved regardless of model, so switching to GRADUAL keeps
            ' the last collector values in the file.
            ComCLS.WriteFileINI("CONFIGURACOES COLLETER", "CanaisHub", cbCanais.Text, ConfigIniPadrao)

            '--------------------------------

            If cbModeloMT.Text = "GRADUAL" Then

                ' LPT is written only for plain GRADUAL. For the TCP models the same text box
                ' supplies the Porta of 485IP.INI instead.
                ComCLS.WriteFileINI("CONFIGURACOES GRADUAL", "LPT", txtEnderecoParalela.Text, ConfigIniPadrao)

            End If


            ' For GRADUAL TCP/IP and BEMATECH FIT, the text of txtEnderecoParalela goes to the
            ' Porta key of 485IP.INI in the Windows system directory, and any error here is
            ' swallowed. That file is later deleted and recopied from the TCP folder, and the key
            ' is written again after the copy.
            If cbModeloMT.Text = "GRADUAL TCP/IP" Or cbModeloMT.Text = "BEMATECH FIT" Then
                Try
                    Call ComCLS.WriteFileINI("Config", "Porta", txtEnderecoParalela.Text, ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI")
                Catch ex As Exception

                End Try
            End If

            ' Timer is written for every model, although only GRADUAL validates the delay.
            ComCLS.WriteFileINI("CONFIGURACOES GRADUAL", "Timer", txtTempoDelay.Text, ConfigIniPadrao)


            '------------------------------------------


            If chkFechaConta.Checked = True Then

                ' Each operation checkbox becomes "1" or "0" in the section "OPERACOES TERMINAL "
                ' followed by the terminal text; terminal 3, for example, writes to "OPERACOES
                ' TERMINAL 3". cbTerminal is not validated here, so an empty selection writes to a
                ' section ending in the trailing space.
                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Fecha Conta", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Fecha Conta", "0", ConfigIniPadrao)

            End If

            If chkTransferir.Checked = True Then

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Transferencia", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Transferencia", "0", ConfigIniPadrao)


            End If

            If chkConferencia.Checked = True Then

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Imprime Conferencia", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Imprime Conferencia", "0", ConfigIniPadrao)

            End If


            If chkSenha.Checked = True Then

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Senha Atendente", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Senha Atendente", "0", ConfigIniPadrao)

            End If


            If ChkAtendente.Checked = True Then

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Pede Atendente", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Pede Atendente", "0", ConfigIniPadrao)

            End If

            If ChkPausaQtde.Checked = True Then

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Pausa Balanca", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Pausa Balanca", "0", ConfigIniPadrao)

            End If


            If chkAberturaTablita.Checked = True Then

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Abertura Tablita", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Abertura Tablita", "0", ConfigIniPadrao)

            End If

            '---------------------------------------

            If chkAtalhoSemQuantidade.Checked = True Then

                ' This flag goes to ArquivoTerminaisINI, not ConfigIniPadrao, under a section
                ' spelled with two spaces before TERMINAL. The shortcut letters below use the same
                ' spelling, so they end up in the same section.
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Sem Quantidade", "1", ArquivoTerminaisINI)

            Else

                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Sem Quantidade", "0", ArquivoTerminaisINI)

            End If

            If chkEntregarMesaZero.Checked = True Then

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Entregar Mesa Zero", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Entregar Mesa Zero", "0", ConfigIniPadrao)

            End If

            If chk14DigitoMesa.Checked = True Then

                ' Unlike its neighbours, this flag is not per terminal. It lands in CONFIGURACOES
                ' GERAIS, so it applies to every terminal.
                ComCLS.WriteFileINI("CONFIGURACOES GERAIS", "14 Digito Mesa", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("CONFIGURACOES GERAIS", "14 Digito Mesa", "0", ConfigIniPadrao)

            End If


            If chkConferenciaFinalizacao.Checked = True Then

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Conferencia Finalizacao", "1", ConfigIniPadrao)

            Else

                ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Conferencia Finalizacao", "0", ConfigIniPadrao)

            End If


            ' The operation model is stored as the combo text itself, not as a 0/1 flag.
            ComCLS.WriteFileINI("OPERACOES TERMINAL " & cbTerminal.Text, "Modelo", cbOperacao.Text, ConfigIniPadrao)

            '---------------------------------------

            If UCase(CbNome.Text) = UCase(Config.ConsultaNomePC) Then

                ' The printer section is "IMPRESSORA " plus the selected printer plus " TERMINAL "
                ' plus the terminal, so printer COZINHA on terminal 2 gives "IMPRESSORA COZINHA
                ' TERMINAL 2". This branch runs when CbNome matches this PC's name, ignoring case,
                ' and writes the INI directly.
                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Existe", "1", ConfigIniPadrao)

                ' When the default-computer combo is hidden, the local machine name is stored as
                ' Maquina.
                If CbPadraoComputador.Visible = True Then

                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Maquina", CbPadraoComputador.Text, ConfigIniPadrao)

                Else

                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Maquina", Config.ConsultaNomePC, ConfigIniPadrao)

                End If

                ' Port, model, retries and IP are saved exactly as typed or selected, with no
                ' validation.
                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Porta", CbPadraoPorta.Text, ConfigIniPadrao)

                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Modelo", CbPadraoImpressora.Text, ConfigIniPadrao)

                '-----------------------------------

                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Tentativas", cbPadraoTentativas.Text, ConfigIniPadrao)

                '----------------------------

                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "IP", txtIP.Text, ConfigIniPadrao)

                '----------------------------------------

                If cbPadraoCorte.Text = "Sim" Then

                    ' Yes/no combos are compared against the exact text "Sim". Any other text,
                    ' including empty, stores "0".
                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Corte", "1", ConfigIniPadrao)

                Else

                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Corte", "0", ConfigIniPadrao)

                End If


                If cbPadraoChecagem.Text = "Sim" Then

                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Checar Porta", "1", ConfigIniPadrao)

                Else

                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Checar Porta", "0", ConfigIniPadrao)

                End If


                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Avanco", cbPadraoAvanco.Text, ConfigIniPadrao)


                ' The auxiliary printer's machine, port, model and IP below are saved whether or
                ' not this box is checked.
                If chkAuxiliar.Checked = True Then

                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Auxiliar", "1", ConfigIniPadrao)

                Else

                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Auxiliar", "0", ConfigIniPadrao)

                End If


                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "MaquinaAux", CbAuxiliarComputador.Text, ConfigIniPadrao)

                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "PortaAux", CbAuxiliarPorta.Text, ConfigIniPadrao)

                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "ModeloAux", CbAuxiliarImpressora.Text, ConfigIniPadrao)


                '---------------------------------

                ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "IPAux", txtIPAux.Text, ConfigIniPadrao)

                '-------------------------------------

                If TxtNomePontoProducao.Text = "" Then
                    ' A blank production-point name falls back to the printer's own name.
                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "NomePontoProducao", CbImpressoraSelecionada.Text, ConfigIniPadrao)
                Else
                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "NomePontoProducao", TxtNomePontoProducao.Text, ConfigIniPadrao)
                End If

                '---------------------

                If chkExpandido.Checked = True Then
                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Expandido", "1", ConfigIniPadrao)
                Else
                    ComCLS.WriteFileINI("IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Expandido", "0", ConfigIniPadrao)
                End If

            Else

                '-----------------------------

                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Existe", "1", ConfigIniPadrao)

                ' For another computer, the same keys and fallbacks as the branch above are built.
                ' Each one is passed with redeConfig and the confirmation time to
                ' ComCLS.ConfiguracaoIniInsert instead of being written here. Keep both branches
                ' in step when adding or renaming a key.
                If CbPadraoComputador.Visible = True Then

                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Maquina", CbPadraoComputador.Text, ConfigIniPadrao)

                Else

                    ' Even in this branch, the fallback Maquina is this PC's name, not the
                    ' computer chosen in CbNome.
                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Maquina", Config.ConsultaNomePC, ConfigIniPadrao)

                End If

                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Porta", CbPadraoPorta.Text, ConfigIniPadrao)

                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Modelo", CbPadraoImpressora.Text, ConfigIniPadrao)

                '-----------------------------------

                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Tentativas", cbPadraoTentativas.Text, ConfigIniPadrao)


                '----------------------------

                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "IP", txtIP.Text, ConfigIniPadrao)

                '----------------------------------------

                If cbPadraoCorte.Text = "Sim" Then

                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Corte", "1", ConfigIniPadrao)

                Else

                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Corte", "0", ConfigIniPadrao)

                End If


                If cbPadraoChecagem.Text = "Sim" Then

                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Checar Porta", "1", ConfigIniPadrao)

                Else

                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Checar Porta", "0", ConfigIniPadrao)

                End If


                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Avanco", cbPadraoAvanco.Text, ConfigIniPadrao)


                If chkAuxiliar.Checked = True Then

                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Auxiliar", "1", ConfigIniPadrao)

                Else

                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Auxiliar", "0", ConfigIniPadrao)

                End If


                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "MaquinaAux", CbAuxiliarComputador.Text, ConfigIniPadrao)

                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "PortaAux", CbAuxiliarPorta.Text, ConfigIniPadrao)

                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "ModeloAux", CbAuxiliarImpressora.Text, ConfigIniPadrao)


                ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "IPAux", txtIPAux.Text, ConfigIniPadrao)

                '---------------------------------

                If TxtNomePontoProducao.Text = "" Then
                    ' Same fallback as the local branch: an empty name is replaced by the printer
                    ' name.
                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "NomePontoProducao", CbImpressoraSelecionada.Text, ConfigIniPadrao)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "NomePontoProducao", TxtNomePontoProducao.Text, ConfigIniPadrao)
                End If

                '---------------------

                If chkExpandido.Checked = True Then
                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Expandido", "1", ConfigIniPadrao)
                Else
                    ComCLS.ConfiguracaoIniInsert(redeConfig, DataGravaINI, "IMPRESSORA " & CbImpressoraSelecionada.Text & " TERMINAL " & cbTerminal.Text, "Expandido", "0", ConfigIniPadrao)
                End If

            End If


            '---------------------------

            If cbModeloMT.Text = "GRADUAL" Or cbModeloMT.Text = "GRADUAL TCP/IP" Or cbModeloMT.Text = "BEMATECH FIT" Then

                ' Shortcut letters are written only for the three terminal models, and each key
                ' takes its button's Tag. Twenty letters are saved: A–E, H–L, O–S and V–Z. F, G,
                ' M, N, T and U get no key here.
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "A", btnA.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "B", btnB.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "C", btnC.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "D", btnD.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "E", btnE.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "H", btnH.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "I", btnI.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "J", btnJ.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "K", btnK.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "L", btnL.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "O", btnO.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "P", btnP.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Q", btnQ.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "R", btnR.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "S", btnS.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "V", btnV.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "W", btnW.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "X", btnX.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Y", btnY.Tag, ArquivoTerminaisINI)
                ComCLS.WriteFileINI("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Z", btnZ.Tag, ArquivoTerminaisINI)


            End If

            '-----------------------------------------

            If cbModeloMT.Text = "GRADUAL" Then
                ' GRADUAL uses the 485 build of ProjDllVB.dll. Both existing copies are removed,
                ' then the 485 one is copied into the Windows system directory.
                Try

                    ' Each target is deleted first because IO.File.Copy without the overwrite flag
                    ' throws when the destination already exists.
                    If IO.File.Exists("c:\ms\misterchefnet\Uteis\ProjDllVB.dll") = True Then
                        IO.File.Delete("c:\ms\misterchefnet\Uteis\ProjDllVB.dll")
                    End If

                    If IO.File.Exists(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "ProjDllVB.dll") = True Then
                        IO.File.Delete(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "ProjDllVB.dll")
                    End If

                    ' A missing source file or a locked destination throws into the Catch below.
                    IO.File.Copy("c:\ms\misterchefnet\Uteis\Terminais\485\ProjDllVB.dll", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "ProjDllVB.dll")

                Catch ex As Exception
                    ' A file still in use ends up here. The function returns False although every
                    ' INI key is already saved, and it skips the Anterior indexes and the success
                    ' message.
                    MsgBox("Não foi possível copiar a dll 485. Verifique se o programa de terminais esta aberto, feche-o e tente novamente !", MsgBoxStyle.Critical, "Terminal")
                    Exit Function
                End Try
            End If

            '------------------------
            If cbModeloMT.Text = "GRADUAL TCP/IP" Or cbModeloMT.Text = "BEMATECH FIT" Then


                ' The TCP models copy ProjDllVB.dll, AuxWtech.dll and 485IP.INI from the TCP
                ' folder. Each destination is deleted first for the same reason as above.
                Try

                    If IO.File.Exists("c:\ms\misterchefnet\Uteis\ProjDllVB.dll") = True Then
                        IO.File.Delete("c:\ms\misterchefnet\Uteis\ProjDllVB.dll")
                    End If


                    If IO.File.Exists(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "ProjDllVB.dll") = True Then
                        IO.File.Delete(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "ProjDllVB.dll")
                    End If

                    IO.File.Copy("c:\ms\misterchefnet\Uteis\Terminais\TCP\ProjDllVB.dll", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "ProjDllVB.dll")

                    If IO.File.Exists(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "AuxWtech.dll") = True Then
                        IO.File.Delete(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "AuxWtech.dll")
                    End If

                    IO.File.Copy("c:\ms\misterchefnet\Uteis\Terminais\TCP\AuxWtech.dll", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "AuxWtech.dll")

                    If IO.File.Exists(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI") = True Then
                        IO.File.Delete(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI")
                    End If


                    ' Replacing 485IP.INI discards the Porta written earlier, which is why the key
                    ' is written again immediately after.
                    IO.File.Copy("c:\ms\misterchefnet\Uteis\Terminais\TCP\485IP.INI", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI")

                    Call ComCLS.WriteFileINI("Config", "Porta", txtEnderecoParalela.Text, ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI")

                Catch ex As Exception
                    ' Same outcome as the 485 failure: INI keys are kept, the result is False, and
                    ' the steps below are skipped.
                    MsgBox("Não foi possível copiar a dll TCP. Verifique se o programa de terminais esta aberto, feche-o e tente novamente !", MsgBoxStyle.Critical, "Terminal")
                    Exit Function
                End Try

            End If


            ' These indexes are updated only after every write and copy succeeded, so a failed
            ' save leaves their earlier values untouched.
            ModeloPadraoAnterior = CbPadraoImpressora.SelectedIndex
            ModeloAuxiliarAnterior = CbAuxiliarImpressora.SelectedIndex

            '--------------------------------------


            MsgBox("Configurações alteradas com sucesso !", MsgBoxStyle.Information, Config.paf_nome)

            ' Focus is returned to the terminal selector through LimpaeFoco before the method
            ' reports success.
            LimpaeFoco(cbTerminal, False)

            Return True

        Catch ex As Exception
            ' Unexpected errors are shown and then recorded through MontaInsertErro. The result
            ' stays False, and writes made before the failure are not undone.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
End Class
