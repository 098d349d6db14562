' Backs a data-entry form for a [Mapa Resumo] record of one ECF's last Z reading: it resets the
' form, validates the input and detects duplicate records. FrmClear blanks every field and zeroes
' every amount, including lblID, whose emptiness later marks the record as new. ValidaCampos is
' the gate before saving. It checks fields one by one, stops at the first failure, and calls
' ValidaDuplicado to query the database and ValidaFirmware to check the version text's layout. It
' also fills any blank partial-totalizer code with "T" and asks the user before accepting that
' change.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Web
Imports System.ServiceModel.Description
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports ClassesMisterChefNet.Configuracoes
Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas_Locais"

    ''' <summary>
    ''' Puts the form into its empty state. Clearing lblID matters because ValidaDuplicado and
    ''' ValidaCampos treat a blank ID as a new record, not an edit.
    ''' </summary>
    Private Sub FrmClear()
        ' If one call throws, the message is shown and the controls after it keep their old
        ' values, so the form can be left partly cleared.
        Try
            FuncoesDados.EmBranco(lblID)
            chkManual.Checked = False
            FuncoesDados.EmBranco(txtDataMovimento)
            FuncoesDados.EmBranco(txtNumeroSerieECF)
            FuncoesDados.EmBranco(txtNumeroECF)
            FuncoesDados.EmBranco(txtCOO)
            FuncoesDados.EmBranco(txtCRO)
            FuncoesDados.EmBranco(txtCRZ)
            FuncoesDados.EmBranco(txtDataEmissaoZ)
            ' The two time editors are reset through their Time property to midnight instead of
            ' being blanked, so they never show as empty after a clear.
            txtHoraEmissaoZ.Time = "00:00:00"
            FuncoesDados.EmBranco(txtDataSoftwareBasico)
            txtHoraSoftwareBasico.Time = "00:00:00"
            FuncoesDados.EmBranco(txtMarcaECF)
            FuncoesDados.EmBranco(txtModeloECF)
            FuncoesDados.EmBranco(txtNumeroCaixa)
            FuncoesDados.EmBranco(txtNumeroOrdemUsuario)
            FuncoesDados.EmBranco(txtTipoECF)
            FuncoesDados.EmBranco(txtVersaoSoftwareBasico)
            ' The sixteen partial-totalizer code combos are blanked. ValidaCampos later replaces
            ' any that are still blank with "T".
            FuncoesDados.EmBranco(cbTP01)
            FuncoesDados.EmBranco(cbTP02)
            FuncoesDados.EmBranco(cbTP03)
            FuncoesDados.EmBranco(cbTP04)
            FuncoesDados.EmBranco(cbTP05)
            FuncoesDados.EmBranco(cbTP06)
            FuncoesDados.EmBranco(cbTP07)
            FuncoesDados.EmBranco(cbTP08)
            FuncoesDados.EmBranco(cbTP09)
            FuncoesDados.EmBranco(cbTP10)
            FuncoesDados.EmBranco(cbTP11)
            FuncoesDados.EmBranco(cbTP12)
            FuncoesDados.EmBranco(cbTP13)
            FuncoesDados.EmBranco(cbTP14)
            FuncoesDados.EmBranco(cbTP15)
            FuncoesDados.EmBranco(cbTP16)
            ' The sixteen partial-totalizer amounts and their matching calculation bases are
            ' zeroed rather than blanked, so numeric fields start at 0.
            FuncoesDados.EmZero(txtTP01)
            FuncoesDados.EmZero(txtTP02)
            FuncoesDados.EmZero(txtTP03)
            FuncoesDados.EmZero(txtTP04)
            FuncoesDados.EmZero(txtTP05)
            FuncoesDados.EmZero(txtTP06)
            FuncoesDados.EmZero(txtTP07)
            FuncoesDados.EmZero(txtTP08)
            FuncoesDados.EmZero(txtTP09)
            FuncoesDados.EmZero(txtTP10)
            FuncoesDados.EmZero(txtTP11)
            FuncoesDados.EmZero(txtTP12)
            FuncoesDados.EmZero(txtTP13)
            FuncoesDados.EmZero(txtTP14)
            FuncoesDados.EmZero(txtTP15)
            FuncoesDados.EmZero(txtTP16)
            FuncoesDados.EmZero(txtCalculoBaseTP01)
            FuncoesDados.EmZero(txtCalculoBaseTP02)
            FuncoesDados.EmZero(txtCalculoBaseTP03)
            FuncoesDados.EmZero(txtCalculoBaseTP04)
            FuncoesDados.EmZero(txtCalculoBaseTP05)
            FuncoesDados.EmZero(txtCalculoBaseTP06)
            FuncoesDados.EmZero(txtCalculoBaseTP07)
            FuncoesDados.EmZero(txtCalculoBaseTP08)
            FuncoesDados.EmZero(txtCalculoBaseTP09)
            FuncoesDados.EmZero(txtCalculoBaseTP10)
            FuncoesDados.EmZero(txtCalculoBaseTP11)
            FuncoesDados.EmZero(txtCalculoBaseTP12)
            FuncoesDados.EmZero(txtCalculoBaseTP13)
            FuncoesDados.EmZero(txtCalculoBaseTP14)
            FuncoesDados.EmZero(txtCalculoBaseTP15)
            FuncoesDados.EmZero(txtCalculoBaseTP16)
            ' ICMS and ISSQN totalizers, cash-out and cash-in amounts, the grand total and the net
            ' and gross sales all start at zero.
            FuncoesDados.EmZero(txtTotalizadorAcrescimosICMS)
            FuncoesDados.EmZero(txtTotalizadorAcrescimosISSQN)
            FuncoesDados.EmZero(txtTotalizadorCancelamentoICMS)
            FuncoesDados.EmZero(txtTotalizadorCancelamentoISSQN)
            FuncoesDados.EmZero(txtTotalizadorDescontoICMS)
            FuncoesDados.EmZero(txtTotalizadorDescontoISSQN)
            FuncoesDados.EmZero(txtTotalizadorIsencaoICMS)
            FuncoesDados.EmZero(txtTotalizadorIsencaoISSQN)
            FuncoesDados.EmZero(txtTotalizadorNaoIncidenciaICMS)
            FuncoesDados.EmZero(txtTotalizadorNaoIncidenciaISSQN)
            FuncoesDados.EmZero(txtTotalizadorSubstituicaoTributariaICMS)
            FuncoesDados.EmZero(txtTotalizadorSubstituicaoTributariaISSQN)
            FuncoesDados.EmZero(txtTotalizadorSangria)
            FuncoesDados.EmZero(txtTotalizadorSuprimento)
            FuncoesDados.EmZero(txtTotalizadorGeral)
            FuncoesDados.EmZero(txtVendaLiquida)
            FuncoesDados.EmZero(txtVendaBruta)
        Catch ex As Exception
            ' Errors are only reported to the user. Nothing is rethrown, so callers cannot tell
            ' that the clear failed.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when another [Mapa Resumo] row already has the same ECF serial number and
    ''' movement date. In that case it has already warned the user, so the caller only needs to move
    ''' focus.
    ''' </summary>
    Private Function ValidaDuplicado() As Boolean
        ' Starts as "no duplicate", so an exception inside the Try also ends up returning False
        ' after its message is shown.
        Dim FlagErro As Boolean = False
        Try
            ' With either key field blank there is nothing to compare, so the check is skipped and
            ' no duplicate is reported. ValidaCampos rejects those blanks before it gets here.
            If FuncoesDados.SeVazio(txtDataMovimento.Text) Or FuncoesDados.SeVazio(txtNumeroSerieECF.Text) Then
                FlagErro = False
            ElseIf FuncoesDados.SeVazio(lblID.Text) Then
                ' The serial and date are formatted through crtTexto and crtData and joined into
                ' the query text. A match reported by CampoOptional is treated as a duplicate.
                If FuncoesDados.ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Data Movimento] FROM [Mapa Resumo] WHERE [Nº Serie ECF] = " & FuncoesDados.crtTexto(txtNumeroSerieECF.Text) & " AND [Data Movimento] = " & FuncoesDados.crtData(txtDataMovimento.Text), Config.TemWEB, False, "Data Movimento") Then
                    MsgBox("Existe um outro registro com esse numero de série e data de movimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FlagErro = True
                Else
                    FlagErro = False
                End If
            Else
                ' When editing, the current row is excluded by ID. Without this, a saved record
                ' would always collide with itself. For example, editing ID 7 ignores row 7 but
                ' still flags row 9 if it has the same serial and date.
                If FuncoesDados.ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Data Movimento] FROM [Mapa Resumo] WHERE [Nº Serie ECF] = " & FuncoesDados.crtTexto(txtNumeroSerieECF.Text) & " AND [Data Movimento] = " & FuncoesDados.crtData(txtDataMovimento.Text) & " AND [ID] <> " & FuncoesDados.crtNumero(lblID.Text), Config.TemWEB, False, "Data Movimento") Then
                    MsgBox("Existe um outro registro com esse numero de série e data de movimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FlagErro = True
                Else
                    FlagErro = False
                End If
            End If
        Catch ex As Exception
            ' After this message the function falls through and returns the current flag, which is
            ' False unless it was set before the failure.
            MsgBox(ex.Message)
        End Try
        Return FlagErro
    End Function

    ''' <summary>
    ''' Returns True only when every required field passes and the user accepts any prompts. Each
    ''' failing check shows its own message, clears and focuses that field through LimpaeFoco, and
    ''' exits with False.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        ' Records whether at least one totalizer combo had to be auto-filled, so the user is asked
        ' once instead of once per combo.
        Dim flagocorrencia As Boolean = False
        ' The return value starts as False, so every Exit Function and any caught exception
        ' reports a failed validation.
        ValidaCampos = False
        Try
            ' The date and serial checks come before ValidaDuplicado, so the duplicate query only
            ' runs when both keys are present and the date parses.
            If FuncoesDados.SeVazio(txtDataMovimento.Text) Then
                MsgBox("O campo [Data Movimento] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtDataMovimento, False)
                Exit Function
            ElseIf IsDate(txtDataMovimento.Text) = False Then
                MsgBox("O campo [Data Movimento] é inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtDataMovimento, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtNumeroSerieECF.Text) Then
                MsgBox("O campo [Nº Série ECF] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtNumeroSerieECF, False)
                Exit Function
            ElseIf ValidaDuplicado() Then
                Call FuncoesDados.LimpaeFoco(txtDataMovimento, False)
                Exit Function
            ElseIf FuncoesDados.SeZero(txtNumeroECF.Text) Then
                MsgBox("O campo [Nº ECF] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtNumeroECF, False)
                Exit Function
            ElseIf FuncoesDados.SeZero(txtCOO.Text) Then
                MsgBox("O campo [COO] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtCOO, False)
                Exit Function
            ElseIf FuncoesDados.SeZero(txtCRO.Text) Then
                MsgBox("O campo [CRO] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtCRO, False)
                Exit Function
            ElseIf FuncoesDados.SeZero(txtCRZ.Text) Then
                MsgBox("O campo [CRZ] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtCRZ, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtDataEmissaoZ.Text) Then
                MsgBox("O campo [Data Emissão Z] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtDataEmissaoZ, False)
                Exit Function
            ElseIf IsDate(txtDataEmissaoZ.Text) = False Then
                MsgBox("O campo [Data Emissão Z] é inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtDataEmissaoZ, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtHoraEmissaoZ.Text) Then
                MsgBox("O campo [Hora Emissão Z] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtHoraEmissaoZ, False)
                Exit Function
            ElseIf IsDate(txtHoraEmissaoZ.Text) = False Then
                MsgBox("O campo [Hora Emissão Z] é inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtHoraEmissaoZ, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtDataSoftwareBasico.Text) Then
                MsgBox("O campo [Data Instalação SB] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtDataSoftwareBasico, False)
                Exit Function
            ElseIf IsDate(txtDataSoftwareBasico.Text) = False Then
                MsgBox("O campo [Data Instalação SB] é inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtDataSoftwareBasico, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtHoraSoftwareBasico.Text) Then
                MsgBox("O campo [Hora Instalação SB] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtHoraSoftwareBasico, False)
                Exit Function
            ElseIf IsDate(txtHoraSoftwareBasico.Text) = False Then
                MsgBox("O campo [Hora Instalação SB] é inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtHoraSoftwareBasico, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtMarcaECF.Text) Then
                MsgBox("O campo [Marca ECF] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtMarcaECF, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtModeloECF.Text) Then
                MsgBox("O campo [Modelo ECF] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtModeloECF, False)
                Exit Function
            ElseIf FuncoesDados.SeZero(txtNumeroCaixa.Text) Then
                MsgBox("O campo [Nº Caixa] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtNumeroCaixa, False)
                Exit Function
            ElseIf FuncoesDados.SeZero(txtNumeroOrdemUsuario.Text) Then
                MsgBox("O campo [Nº Ordem Usuário] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtNumeroOrdemUsuario, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtTipoECF.Text) Then
                MsgBox("O campo [Tipo ECF] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtTipoECF, False)
                Exit Function
            ElseIf FuncoesDados.SeVazio(txtVersaoSoftwareBasico.Text) Then
                MsgBox("O campo [Versão do SB] não pode ser em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtVersaoSoftwareBasico, False)
                Exit Function
            ElseIf ValidaFirmware(txtVersaoSoftwareBasico.Text) = False Then
                If MsgBox("O campo [Versão do SB] não parece com o padrão (00.00.00), prosseguir mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                    Call FuncoesDados.LimpaeFoco(txtVersaoSoftwareBasico, False)
                    Exit Function
                End If
            End If

            ' Each blank partial-totalizer code is set to "T" directly on the combo. The change
            ' stays on the form even if the user then declines to continue.
            If FuncoesDados.SeVazio(cbTP01.Text) Then
                flagocorrencia = True
                cbTP01.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP02.Text) Then
                flagocorrencia = True
                cbTP02.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP03.Text) Then
                flagocorrencia = True
                cbTP03.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP04.Text) Then
                flagocorrencia = True
                cbTP04.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP05.Text) Then
                flagocorrencia = True
                cbTP05.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP06.Text) Then
                flagocorrencia = True
                cbTP06.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP07.Text) Then
                flagocorrencia = True
                cbTP07.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP08.Text) Then
                flagocorrencia = True
                cbTP08.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP09.Text) Then
                flagocorrencia = True
                cbTP09.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP10.Text) Then
                flagocorrencia = True
                cbTP10.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP11.Text) Then
                flagocorrencia = True
                cbTP11.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP12.Text) Then
                flagocorrencia = True
                cbTP12.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP13.Text) Then
                flagocorrencia = True
                cbTP13.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP14.Text) Then
                flagocorrencia = True
                cbTP14.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP15.Text) Then
                flagocorrencia = True
                cbTP15.Text = "T"
            End If
            If FuncoesDados.SeVazio(cbTP16.Text) Then
                flagocorrencia = True
                cbTP16.Text = "T"
            End If
            ' The confirmation appears only when at least one combo was blank. If none were
            ' changed, validation passes without asking.
            If flagocorrencia Then
                ' Answering No returns False, but the combos that were filled keep their "T"
                ' values.
                If MsgBox("Os campos de [Totalizador Parcial] que estavam em branco, foram preenchidos com a letra de (T), prosseguir ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    ValidaCampos = False
                    Exit Function
                End If
            End If

            ' This is reached only after every check and prompt has passed.
            ValidaCampos = True
        Catch ex As Exception
            ' An exception leaves the return value at False, so the caller does not save.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the text has exactly 8 characters, numeric two-character pieces
    ''' starting at positions 1, 4 and 7, and a "." at positions 3 and 6. For example, "01.02.03"
    ''' gives True, while "1.2.3" fails the length test and "01-02-03" fails the dot test. Despite
    ''' the name FlagFormatoInvalido, True here means the layout matched.
    ''' </summary>
    Private Function ValidaFirmware(ByVal Firmware As String) As Boolean
        ' Defaults to False, so any exception also reports a mismatch.
        Dim FlagFormatoInvalido As Boolean = False
        Try
            ' The length test runs first, so the piece extractions below always work on an
            ' 8-character string.
            If Len(Firmware) <> 8 Then
                FlagFormatoInvalido = False
            ElseIf FuncoesDados.SeVazio(FuncoesDados.Meio(Firmware, 1, 2)) Or (Not IsNumeric(FuncoesDados.Meio(Firmware, 1, 2))) Then
                FlagFormatoInvalido = False
            ElseIf FuncoesDados.SeVazio(FuncoesDados.Meio(Firmware, 4, 2)) Or (Not IsNumeric(FuncoesDados.Meio(Firmware, 4, 2))) Then
                FlagFormatoInvalido = False
            ElseIf FuncoesDados.SeVazio(FuncoesDados.Meio(Firmware, 7, 2)) Or (Not IsNumeric(FuncoesDados.Meio(Firmware, 7, 2))) Then
                FlagFormatoInvalido = False
            ElseIf FuncoesDados.Meio(Firmware, 3, 1) <> "." Or FuncoesDados.Meio(Firmware, 6, 1) <> "." Then
                FlagFormatoInvalido = False
            Else
                ' Only this branch gives True, after all five conditions above have failed to
                ' reject the text.
                FlagFormatoInvalido = True
            End If
        Catch ex As Exception
            ' After this message the function still returns the flag, which stays False unless it
            ' was set before the error.
            MsgBox(ex.Message)
        End Try
        ' ValidaCampos compares this result with False, so only a True return avoids the
        ' "prosseguir mesmo assim" prompt.
        Return FlagFormatoInvalido
    End Function

#End Region

End Class
