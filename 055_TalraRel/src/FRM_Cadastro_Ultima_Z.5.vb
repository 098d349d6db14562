' Clears and validates the entry fields of a form for one [Mapa Resumo] record, which is keyed by
' ECF serial number and movement date. FrmClear returns every field to its empty state: text boxes
' blank, amounts zero, times at midnight. ValidaCampos checks the fields in a fixed order and
' stops at the first failure, pointing the user at that control. Part way through it calls
' ValidaDuplicado, which queries the table for a clash on serial and date, and later it calls
' ValidaFirmware for a soft check of the version format. Exceptions in any method are shown in a
' message box rather than raised, and each function then returns the False it started with.
Imports ClassesSelleRioNet

Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Resets the form for a new entry. lblID is blanked too, and ValidaDuplicado reads a blank ID
    ''' as "new record", so after this call a save is checked as an insert rather than an edit.
    ''' </summary>
    Private Sub FrmClear()
        Try
            EmBranco(lblID)

            chkManual.Checked = False

            EmBranco(txtDataMovimento)
            EmBranco(txtNumeroSerieECF)
            EmBranco(txtNumeroECF)
            EmBranco(txtCOO)
            EmBranco(txtCRO)
            EmBranco(txtCRZ)
            EmBranco(txtDataEmissaoZ)
            ' The time editors are set to midnight instead of being blanked, unlike the date
            ' fields, so they always hold a time value after a clear.
            txtHoraEmissaoZ.Time = "00:00:00"
            EmBranco(txtDataSoftwareBasico)
            txtHoraSoftwareBasico.Time = "00:00:00"
            EmBranco(txtMarcaECF)
            EmBranco(txtModeloECF)
            EmBranco(txtNumeroCaixa)
            EmBranco(txtNumeroOrdemUsuario)
            EmBranco(txtTipoECF)
            EmBranco(txtVersaoSoftwareBasico)

            ' The sixteen partial-totalizer combo boxes are blanked. Any left blank are later
            ' filled with "T" by ValidaCampos.
            EmBranco(cbTP01)
            EmBranco(cbTP02)
            EmBranco(cbTP03)
            EmBranco(cbTP04)
            EmBranco(cbTP05)
            EmBranco(cbTP06)
            EmBranco(cbTP07)
            EmBranco(cbTP08)
            EmBranco(cbTP09)
            EmBranco(cbTP10)
            EmBranco(cbTP11)
            EmBranco(cbTP12)
            EmBranco(cbTP13)
            EmBranco(cbTP14)
            EmBranco(cbTP15)
            EmBranco(cbTP16)

            ' Each partial-totalizer amount and its matching calculation base are zeroed rather
            ' than blanked.
            EmZero(txtTP01)
            EmZero(txtTP02)
            EmZero(txtTP03)
            EmZero(txtTP04)
            EmZero(txtTP05)
            EmZero(txtTP06)
            EmZero(txtTP07)
            EmZero(txtTP08)
            EmZero(txtTP09)
            EmZero(txtTP10)
            EmZero(txtTP11)
            EmZero(txtTP12)
            EmZero(txtTP13)
            EmZero(txtTP14)
            EmZero(txtTP15)
            EmZero(txtTP16)

            EmZero(txtCalculoBaseTP01)
            EmZero(txtCalculoBaseTP02)
            EmZero(txtCalculoBaseTP03)
            EmZero(txtCalculoBaseTP04)
            EmZero(txtCalculoBaseTP05)
            EmZero(txtCalculoBaseTP06)
            EmZero(txtCalculoBaseTP07)
            EmZero(txtCalculoBaseTP08)
            EmZero(txtCalculoBaseTP09)
            EmZero(txtCalculoBaseTP10)
            EmZero(txtCalculoBaseTP11)
            EmZero(txtCalculoBaseTP12)
            EmZero(txtCalculoBaseTP13)
            EmZero(txtCalculoBaseTP14)
            EmZero(txtCalculoBaseTP15)
            EmZero(txtCalculoBaseTP16)

            ' The ICMS/ISSQN adjustment totals, cash in/out, grand total and net/gross sales
            ' fields are all zeroed so the form never starts with a leftover amount.
            EmZero(txtTotalizadorAcrescimosICMS)
            EmZero(txtTotalizadorAcrescimosISSQN)
            EmZero(txtTotalizadorCancelamentoICMS)
            EmZero(txtTotalizadorCancelamentoISSQN)
            EmZero(txtTotalizadorDescontoICMS)
            EmZero(txtTotalizadorDescontoISSQN)
            EmZero(txtTotalizadorIsencaoICMS)
            EmZero(txtTotalizadorIsencaoISSQN)
            EmZero(txtTotalizadorNaoIncidenciaICMS)
            EmZero(txtTotalizadorNaoIncidenciaISSQN)
            EmZero(txtTotalizadorSubstituicaoTributariaICMS)
            EmZero(txtTotalizadorSubstituicaoTributariaISSQN)
            EmZero(txtTotalizadorSangria)
            EmZero(txtTotalizadorSuprimento)
            EmZero(txtTotalizadorGeral)
            EmZero(txtVendaLiquida)
            EmZero(txtVendaBruta)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when another row in [Mapa Resumo] already has this serial number and
    ''' movement date. The user is warned inside this function, so callers only need to stop.
    ''' </summary>
    Private Function ValidaDuplicado() As Boolean

        ' False is the default result, so an early exit or a caught exception reports "no
        ' duplicate".
        ValidaDuplicado = False

        Try
            ' Both key fields are needed to build the query, so if either is blank no lookup is
            ' made and the result is False.
            If SeVazio(txtDataMovimento.Text) Or SeVazio(txtNumeroSerieECF.Text) Then
                ValidaDuplicado = False
                Exit Function
            End If
            ' A blank lblID marks a record not yet saved, so any matching row is a clash.
            If SeVazio(lblID.Text) Then
                ' The result of CampoOptional is used as the match test: a True result means a row
                ' was found and the save is blocked.
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Data Movimento] FROM [Mapa Resumo] WHERE [Nº Serie ECF] = " & crtTexto(txtNumeroSerieECF.Text) & " AND [Data Movimento] = " & crtData(txtDataMovimento.Text), UsarCLS.TemWEB, False, "Data Movimento", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    MsgBox("Existe um outro registro com esse numero de série e data de movimento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    ValidaDuplicado = True
                    Exit Function
                Else
                    ValidaDuplicado = False
                    Exit Function
                End If
            Else
                ' When editing a saved record, the row's own ID is excluded. Without this, saving
                ' an unchanged record would find itself and be flagged. For example, editing ID 7
                ' clashes only with a different ID holding the same serial and date.
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Data Movimento] FROM [Mapa Resumo] WHERE [Nº Serie ECF] = " & crtTexto(txtNumeroSerieECF.Text) & " AND [Data Movimento] = " & crtData(txtDataMovimento.Text) & " AND [ID] <> " & crtNumero(lblID.Text), UsarCLS.TemWEB, False, "Data Movimento", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    MsgBox("Existe um outro registro com esse numero de série e data de movimento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    ValidaDuplicado = True
                    Exit Function
                Else
                    ValidaDuplicado = False
                    Exit Function
                End If
            End If
        Catch Ex As Exception
            ' An exception here leaves the result False, so ValidaCampos goes on as if no
            ' duplicate existed.
            MsgBox(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True only after every check passes and the user accepts any prompts. Checks run top
    ''' to bottom. The first failure shows a message, passes the offending control to LimpaeFoco,
    ''' and exits with False, so fixing fields one at a time walks the user through them in this
    ''' order.
    ''' </summary>
    Private Function ValidaCampos() As Boolean

        ' Records whether any totalizer combo had to be filled in, so one confirmation covers all
        ' sixteen.
        Dim FoiBranco As Boolean = False

        ValidaCampos = False

        Try
            If SeVazio(txtDataMovimento.Text) Then
                MsgBox("O campo [Data Movimento] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataMovimento, False)
                Exit Function
            End If
            ' IsDate is checked only after the blank test, so an empty field gets the "blank"
            ' message rather than the "invalid" one.
            If Not IsDate(txtDataMovimento.Text) Then
                MsgBox("O campo [Data Movimento] é inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataMovimento, False)
                Exit Function
            End If
            If SeVazio(txtNumeroSerieECF.Text) Then
                MsgBox("O campo [Nº Série ECF] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNumeroSerieECF, False)
                Exit Function
            End If

            ' The duplicate query runs only after the movement date is known to be a valid date
            ' and the serial is non-empty. That ordering gives crtData and crtTexto usable input.
            ' On a clash, focus goes to the date field, since the date is usually the part that is
            ' edited.
            If ValidaDuplicado() Then
                LimpaeFoco(txtDataMovimento, False)
                Exit Function
            End If

            ' SeZero is used for counters and numbers, so a value of zero is rejected just like a
            ' blank one.
            If SeZero(txtNumeroECF.Text) Then
                MsgBox("O campo [Nº ECF] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNumeroECF, False)
                Exit Function
            End If
            If SeZero(txtCOO.Text) Then
                MsgBox("O campo [COO] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCOO, False)
                Exit Function
            End If
            If SeZero(txtCRO.Text) Then
                MsgBox("O campo [CRO] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCRO, False)
                Exit Function
            End If
            If SeZero(txtCRZ.Text) Then
                MsgBox("O campo [CRZ] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCRZ, False)
                Exit Function
            End If
            If SeVazio(txtDataEmissaoZ.Text) Then
                MsgBox("O campo [Data Emissão Z] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataEmissaoZ, False)
                Exit Function
            End If
            If Not IsDate(txtDataEmissaoZ.Text) Then
                MsgBox("O campo [Data Emissão Z] é inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataEmissaoZ, False)
                Exit Function
            End If
            If SeVazio(txtHoraEmissaoZ.Text) Then
                MsgBox("O campo [Hora Emissão Z] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtHoraEmissaoZ, False)
                Exit Function
            End If
            ' The time fields go through IsDate as well, so a time-only string such as "14:30:00"
            ' must parse as a date/time value.
            If Not IsDate(txtHoraEmissaoZ.Text) Then
                MsgBox("O campo [Hora Emissão Z] é inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtHoraEmissaoZ, False)
                Exit Function
            End If
            If SeVazio(txtDataSoftwareBasico.Text) Then
                MsgBox("O campo [Data Instalação SB] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataSoftwareBasico, False)
                Exit Function
            End If
            If Not IsDate(txtDataSoftwareBasico.Text) Then
                MsgBox("O campo [Data Instalação SB] é inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataSoftwareBasico, False)
                Exit Function
            End If
            If SeVazio(txtHoraSoftwareBasico.Text) Then
                MsgBox("O campo [Hora Instalação SB] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtHoraSoftwareBasico, False)
                Exit Function
            End If
            If Not IsDate(txtHoraSoftwareBasico.Text) Then
                MsgBox("O campo [Hora Instalação SB] é inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtHoraSoftwareBasico, False)
                Exit Function
            End If
            If SeVazio(txtMarcaECF.Text) Then
                MsgBox("O campo [Marca ECF] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtMarcaECF, False)
                Exit Function
            End If
            If SeVazio(txtModeloECF.Text) Then
                MsgBox("O campo [Modelo ECF] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtModeloECF, False)
                Exit Function
            End If
            If SeZero(txtNumeroCaixa.Text) Then
                MsgBox("O campo [Nº Caixa] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNumeroCaixa, False)
                Exit Function
            End If
            If SeZero(txtNumeroOrdemUsuario.Text) Then
                MsgBox("O campo [Nº Ordem Usuário] não pode ser zero ou em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNumeroOrdemUsuario, False)
                Exit Function
            End If
            If SeVazio(txtTipoECF.Text) Then
                MsgBox("O campo [Tipo ECF] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtTipoECF, False)
                Exit Function
            End If
            If SeVazio(txtVersaoSoftwareBasico.Text) Then
                MsgBox("O campo [Versão do SB] não pode ser em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtVersaoSoftwareBasico, False)
                Exit Function
            End If
            ' The version check is only a warning: answering Yes keeps the value as typed.
            ' DefaultButton2 makes No the default, so pressing Enter returns the user to the field
            ' instead of accepting it.
            If Not ValidaFirmware(txtVersaoSoftwareBasico.Text) Then
                If MsgBox("O campo [Versão do SB] não parece com o padrão (00.00.00), prosseguir mesmo assim ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtVersaoSoftwareBasico, False)
                    Exit Function
                End If
            End If

            ' Each blank totalizer combo is set to "T" before the user is asked. If the user then
            ' answers No, the combos keep the "T" already written, so a second save attempt finds
            ' them filled and does not ask again.
            If SeVazio(cbTP01.Text) Then
                FoiBranco = True
                cbTP01.Text = "T"
            End If
            If SeVazio(cbTP02.Text) Then
                FoiBranco = True
                cbTP02.Text = "T"
            End If
            If SeVazio(cbTP03.Text) Then
                FoiBranco = True
                cbTP03.Text = "T"
            End If
            If SeVazio(cbTP04.Text) Then
                FoiBranco = True
                cbTP04.Text = "T"
            End If
            If SeVazio(cbTP05.Text) Then
                FoiBranco = True
                cbTP05.Text = "T"
            End If
            If SeVazio(cbTP06.Text) Then
                FoiBranco = True
                cbTP06.Text = "T"
            End If
            If SeVazio(cbTP07.Text) Then
                FoiBranco = True
                cbTP07.Text = "T"
            End If
            If SeVazio(cbTP08.Text) Then
                FoiBranco = True
                cbTP08.Text = "T"
            End If
            If SeVazio(cbTP09.Text) Then
                FoiBranco = True
                cbTP09.Text = "T"
            End If
            If SeVazio(cbTP10.Text) Then
                FoiBranco = True
                cbTP10.Text = "T"
            End If
            If SeVazio(cbTP11.Text) Then
                FoiBranco = True
                cbTP11.Text = "T"
            End If
            If SeVazio(cbTP12.Text) Then
                FoiBranco = True
                cbTP12.Text = "T"
            End If
            If SeVazio(cbTP13.Text) Then
                FoiBranco = True
                cbTP13.Text = "T"
            End If
            If SeVazio(cbTP14.Text) Then
                FoiBranco = True
                cbTP14.Text = "T"
            End If
            If SeVazio(cbTP15.Text) Then
                FoiBranco = True
                cbTP15.Text = "T"
            End If
            If SeVazio(cbTP16.Text) Then
                FoiBranco = True
                cbTP16.Text = "T"
            End If

            ' One question covers all the filled combos. For example, if cbTP03 and cbTP09 were
            ' blank, both now read "T" and the user confirms once.
            If FoiBranco Then
                If MsgBox("Os campos de [Totalizador Parcial] que estavam em branco, foram preenchidos com a letra de (T), prosseguir ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    ValidaCampos = False
                    Exit Function
                End If
            End If

            ' This is reached only when no check exited early. It is the single place that returns
            ' True.
            ValidaCampos = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks that the text has the form two digits, dot, two digits, dot, two digits. For example,
    ''' "01.00.05" passes, while "1.0.5" fails on length and "01-00-05" fails on the separators. A
    ''' False result only triggers a prompt in ValidaCampos, never a hard rejection.
    ''' </summary>
    Private Function ValidaFirmware(ByVal Firmware As String) As Boolean
        ValidaFirmware = False

        Try
            ' The length is tested first, so each later Meio call works on a string of exactly
            ' eight characters.
            If Len(Firmware) <> 8 Then
                ValidaFirmware = False
                Exit Function
            End If

            ' Each two-character group must be present and numeric. The groups sit at positions
            ' 1–2, 4–5 and 7–8, which leaves positions 3 and 6 for the separators.
            If SeVazio(Meio(Firmware, 1, 2)) Or Not IsNumeric(Meio(Firmware, 1, 2)) Then
                ValidaFirmware = False
                Exit Function
            End If

            If SeVazio(Meio(Firmware, 4, 2)) Or Not IsNumeric(Meio(Firmware, 4, 2)) Then
                ValidaFirmware = False
                Exit Function
            End If

            If SeVazio(Meio(Firmware, 7, 2)) Or Not IsNumeric(Meio(Firmware, 7, 2)) Then
                ValidaFirmware = False
                Exit Function
            End If

            ' The separators are checked last. Any character other than a dot at position 3 or 6
            ' rejects the value even when all three groups are numeric.
            If Meio(Firmware, 3, 1) <> "." Or Meio(Firmware, 6, 1) <> "." Then
                ValidaFirmware = False
                Exit Function
            End If

            ValidaFirmware = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
