' Edits customer data at the point of sale and writes it back to the Clientes table only when a
' field differs from the matching arz value held by the form. On-screen keyboard entry starts with
' a field click, goes through AbreTecladoVirtual and then through CPFCNPJFinaliza or the shared
' input helpers. Those helpers leave the typed value in FuncoesDados shared variables, which are
' then copied into the clicked control. The date-of-birth combos keep the selected day within the
' list reloaded for the chosen month.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports FuncoesDados
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Partial Public Class FRM_Cadastro_Cliente_ECFNFD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when nothing changed or the UPDATE succeeded, and False when the UPDATE fails
    ''' or an exception is raised.
    ''' </summary>
    Private Function ClienteUpdateAtualiza(ByVal Codigo_Cliente As String, ByVal Loja_Cliente As String) As Boolean

        ClienteUpdateAtualiza = False

        Try

            Dim Sql As String
            Dim DataNascimento As String


            ' Starts empty; whatever GetDataNascimento leaves in it is both compared with
            ' arzDataNascimento and written to [Data Nascimento].
            DataNascimento = ""

            GetDataNascimento(DataNascimento)

            ' The e-mail is compared in lower case, so a change in letter case alone does not
            ' trigger a write; if no field differs, no SQL runs and the function still returns
            ' True.
            If arzCPF <> txtCPF.Text Or arzCNPJ <> txtCNPJ.Text Or arzIE <> txtIE.Text Or _
                arzNomeCLiente <> txtNomeCliente.Text Or arzDDD <> txtDDD.Text Or arzTelefone <> txtTelefone.Text Or _
                arzCEP <> txtCEP.Text Or arzEndereco <> txtEndereco.Text Or _
                arzNumero <> txtNumero.Text Or arzComplemento <> txtComplemento.Text Or arzBairro <> txtBairro.Text Or _
                 arzEstado <> cbEstado.Text Or arzCidade <> cbCidade.Text Or arzEmail <> txtEmail.Text.ToLower Or arzDataNascimento <> DataNascimento Or _
                 arzNomeTimeFutebol <> txtNomeTimeFutebol.Text Then

                ' Only the SET clause is built here; every value goes through a crt or conversion
                ' helper that produces the literal for the statement, and [Atualizado] is always
                ' set to 1.
                Sql = " SET " & vbNewLine
                Sql = Sql & "  [CPF] = " & crtTexto(txtCPF.Text) & vbNewLine
                Sql = Sql & ", [Data Atualização] = " & crtdtHora(GetDate()) & vbNewLine
                Sql = Sql & ", [CGC] = " & crtTexto(txtCNPJ.Text) & vbNewLine
                Sql = Sql & ", [Inscrição Estadual] = " & crtTexto(txtIE.Text) & vbNewLine
                Sql = Sql & ", [Nome Cliente] = " & crtTexto(txtNomeCliente.Text) & vbNewLine
                Sql = Sql & ", [DDD] = " & crtTexto(txtDDD.Text) & vbNewLine
                Sql = Sql & ", [Telefone] = " & crtTexto(txtTelefone.Text) & vbNewLine
                Sql = Sql & ", [CEP] = " & crtTexto(txtCEP.Text) & vbNewLine
                Sql = Sql & ", [Endereço] = " & crtTexto(txtEndereco.Text) & vbNewLine
                Sql = Sql & ", [Numero] = " & crtNumeroNullo(txtNumero.Text) & vbNewLine
                Sql = Sql & ", [Complemento] = " & crtTexto(txtComplemento.Text) & vbNewLine
                Sql = Sql & ", [Bairro] = " & crtTexto(txtBairro.Text) & vbNewLine
                Sql = Sql & ", [Estado] = " & crtTexto(cbEstado.Text) & vbNewLine
                Sql = Sql & ", [Cidade] = " & crtTexto(cbCidade.Text) & vbNewLine
                Sql = Sql & ", [e-mail] = " & Util.Conversoes.Converters.Formata_Texto_Dados_Minusculo(txtEmail.Text) & vbNewLine
                Sql = Sql & ", [Atualizado] = 1 " & vbNewLine
                Sql = Sql & ", [Data Nascimento] = " & C_dateCampo(DataNascimento)
                Sql = Sql & ", [NomeTimeFutebol] = " & crtTexto(txtNomeTimeFutebol.Text)
                ' The [Novo] flag follows the import-checking setting, so the same edit can mark
                ' the row as new or not depending on configuration.
                If Config.Config_Vendas_Checar_Importacao_Clientes Then
                    Sql = Sql & ", [Novo] = 1 " & vbNewLine
                Else
                    Sql = Sql & ", [Novo] = 0 " & vbNewLine
                End If

                ' The row is matched by both customer code and store; on failure a message is
                ' shown and the function leaves with its result still False.
                If InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE [Clientes]  " & Sql & " WHERE [Código Cliente] = " & crtNumero(Codigo_Cliente) & " AND Loja = " & crtNumero(Loja_Cliente), False) = False Then
                    MsgBox("Erro ao atualizar os dados do cliente !", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Function
                End If

            End If

            ' Reached both after a successful UPDATE and when no field differed.
            ClienteUpdateAtualiza = True

        Catch ex As Exception
            ' The error is shown and logged, and the result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function

    Private Sub txtEmail_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown


        Try
            Dim blnValidaDoc As Boolean = False

            ' Enter with a non-empty, invalid e-mail sends focus back to the e-mail field. With a
            ' valid e-mail nothing further happens. With an empty e-mail the CPF or CNPJ is
            ' checked, chosen by person type index 0 or 1.
            If e.KeyCode = Keys.Enter Then
                If txtEmail.Text <> "" Then
                    If ComCLS.ValidaEMail(txtEmail.Text) = False Then
                        blnValidaDoc = False
                        ' Pending window messages are processed before focus is requested.
                        System.Windows.Forms.Application.DoEvents()
                        txtEmail.Focus()
                    End If
                Else
                    If cbFisicaJuridica.SelectedIndex = 0 And Trim(txtCPF.Text) <> "" Then
                        If ComCLS.ValidaCPF(txtCPF.Text) Then
                            blnValidaDoc = True
                        End If
                    ElseIf cbFisicaJuridica.SelectedIndex = 1 And Trim(txtCNPJ.Text) <> "" Then
                        If ComCLS.ValidaCNPJ(txtCNPJ.Text) Then
                            blnValidaDoc = True
                        End If
                    End If

                    ' The form closes only when the document is valid and finaliza(True) reports
                    ' success.
                    If blnValidaDoc Then
                        If finaliza(True) Then Me.Close()
                    End If
                End If

                e.Handled = False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the touch keyboard modally and reads the typed digits from
    ''' FuncoesDados.ValorDigitadoTouch. In touch mode the length picks the document type: 11 digits
    ''' means CPF and 14 means CNPJ, and any other length keeps Operacao. Returns True only when the
    ''' document is valid and the caller should copy ClienteEcfNfe.CPF into its control. It also
    ''' returns True after the CPF-only shortcut continues.
    ''' </summary>
    Private Function CPFCNPJFinaliza(ByVal Operacao As String) As Boolean

        CPFCNPJFinaliza = False

        'Exibe o TouchScreen -----------------------------------------
        Dim FrmTeclado As New Frm_Teclado_Touch
        Try

            FrmTeclado.FrmTela = Nothing
            FrmTeclado.FrmOperacao = Operacao
            FrmTeclado.FrmTempo = False
            FrmTeclado.ExibeTecladoTouch = ExibeTecladoTouch
            ' Cleared before ShowDialog so a value left by an earlier entry is not read as new
            ' input.
            FuncoesDados.ValorDigitadoTouch = ""
            FrmTeclado.ControleTeclado1.ExibeValor = ""
            FrmTeclado.ShowDialog()

            If ExibeTecladoTouch Then
                If Not FuncoesDados.ValorDigitadoTouch = "" Then
                    Select Case FuncoesDados.ValorDigitadoTouch.Length
                        Case 11    'CPF
                            cbFisicaJuridica.SelectedIndex = 0
                            Operacao = "CPF"
                        Case 14   'CNPJ
                            cbFisicaJuridica.SelectedIndex = 1
                            Operacao = "CNPJ"
                    End Select
                Else
                    ' An empty entry in touch mode selects the default consumer and cancels the
                    ' copy.
                    btnMenu_Consumidor_Padrao_ItemClick(btnMenu_Consumidor_Padrao, Nothing)
                    Return False
                End If
            End If

            If FuncoesDados.ValorDigitadoTouch <> "" Then

                If Operacao = "CPF" Then 'CPF
                    If Not FuncoesDados.ComCLS.ValidaCPF(FuncoesDados.ValorDigitadoTouch) Then
                        FuncoesDados.MontaMsgBox("CPF inválido !", 2, Config.paf_nome)
                        ' On invalid input the keyboard is reopened through the field's click
                        ' handler, and the function returns False.
                        If ExibeTecladoTouch Then txtCPF_Click(txtCPF, EventArgs.Empty)
                        Exit Function
                    Else
                        ' Formats the digits as a CPF; for example 12345678901 gives
                        ' 123.456.789-01.
                        FuncoesDados.ClienteEcfNfe.CPF = Mid(FuncoesDados.ValorDigitadoTouch, 1, 3) & "." & Mid(FuncoesDados.ValorDigitadoTouch, 4, 3) & "." & Mid(FuncoesDados.ValorDigitadoTouch, 7, 3) & "-" & Mid(FuncoesDados.ValorDigitadoTouch, 10, 2)
                    End If

                    If ExibeTecladoTouch Then
                        Me.txtCPF.Text = FuncoesDados.ClienteEcfNfe.CPF

                        If Config.Config_Vendas_PedirSomenteCPF Then
                            btnF2_ItemClick(Nothing, Nothing)
                        Else
                            ' The field is filled directly and the customer is searched, so False
                            ' is returned to stop AbreTecladoVirtual from overwriting the field.
                            Me.Pesquisa_Cliente(txtCPF.Text, "")

                            FuncoesDados.LimpaeFoco(Me.txtNomeCliente, False)
                            Return False
                        End If
                    End If

                    Return True

                Else   'CNPJ
                    If Not FuncoesDados.ComCLS.ValidaCNPJ(FuncoesDados.ValorDigitadoTouch) Then
                        MsgBox("CNPJ inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        If ExibeTecladoTouch Then txtCNPJ_Click(txtCNPJ, EventArgs.Empty)
                        Exit Function
                    Else
                        ' A CNPJ is stored in the same CPF property; for example 12345678000195
                        ' gives 12.345.678/0001-95.
                        FuncoesDados.ClienteEcfNfe.CPF = Mid(FuncoesDados.ValorDigitadoTouch, 1, 2) & "." & Mid(FuncoesDados.ValorDigitadoTouch, 3, 3) & "." & Mid(FuncoesDados.ValorDigitadoTouch, 6, 3) & "/" & Mid(FuncoesDados.ValorDigitadoTouch, 9, 4) & "-" & Mid(FuncoesDados.ValorDigitadoTouch, 13, 2)
                    End If
                    If ExibeTecladoTouch Then
                        Me.txtCNPJ.Text = FuncoesDados.ClienteEcfNfe.CPF
                        Me.Pesquisa_Cliente("", Me.txtCNPJ.Text)

                        FuncoesDados.LimpaeFoco(Me.txtNomeCliente, False)
                        Return False
                    End If

                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            ' Runs on every path, including the early returns, so the keyboard form is always
            ' disposed.
            FrmTeclado.Dispose()
            FrmTeclado = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Selects which keyboard AbreTecladoVirtual opens and how the result is copied back.
    ''' </summary>
    Private Enum eTipoTeclado As Integer
        CPF = 0
        CNPJ = 1
        Numerico = 2
        Texto = 3
    End Enum

    ''' <summary>
    ''' Controle is late-bound, so Text and MaxLength are resolved at run time. Nothing happens
    ''' unless blnExibeTecladoTouch is set. Any keyboard that reports cancel leaves the control
    ''' unchanged.
    ''' </summary>
    Private Sub AbreTecladoVirtual(ByVal Controle As Object, ByVal TipoTeclado As eTipoTeclado, Optional ByVal Texto As String = "")

        Try

            If blnExibeTecladoTouch = False Then Exit Sub

            ' Moves the form to the top edge of the screen before any keyboard opens.
            Me.Top = 0
            Select Case TipoTeclado

                Case eTipoTeclado.CNPJ
                    If CPFCNPJFinaliza("CNPJ") = False Then Exit Sub
                    ' Both document types read ClienteEcfNfe.CPF, because CPFCNPJFinaliza stores
                    ' either formatted document there.
                    Controle.Text = FuncoesDados.ClienteEcfNfe.CPF
                Case eTipoTeclado.CPF
                    If CPFCNPJFinaliza("CPF") = False Then Exit Sub
                    Controle.Text = FuncoesDados.ClienteEcfNfe.CPF

                Case eTipoTeclado.Numerico
                    If FuncoesDados.TelaTecladoInputPadrao(Texto, Texto, False) = False Then Exit Sub
                    ' The typed value is cut to the control's MaxLength characters.
                    Controle.Text = Mid(FuncoesDados.VariavelInputPadrao, 1, Controle.MaxLength)

                Case eTipoTeclado.Texto
                    If FuncoesDados.TecladoQwertyFuncao(Texto) = False Then Exit Sub
                    Controle.Text = Mid(FuncoesDados.VariavelInputPadrao, 1, Controle.MaxLength)

            End Select

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Shared handler for numeric fields; sender is the clicked control that receives the value.
    ''' </summary>
    Private Sub txtNumerico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCEP.Click, txtTelefone.Click, txtIE.Click, txtDDD.Click, txtNumero.Click
        Try
            AbreTecladoVirtual(sender, eTipoTeclado.Numerico, "Valor")

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for free-text fields, which open the QWERTY keyboard.
    ''' </summary>
    Private Sub txtTexto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndereco.Click, txtBairro.Click, txtComplemento.Click, txtEmail.Click
        Try
            AbreTecladoVirtual(sender, eTipoTeclado.Texto, "Digite o texto")

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtNomeCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNomeCliente.Click
        Try

            AbreTecladoVirtual(txtNomeCliente, eTipoTeclado.Texto, "Digite o Nome do Cliente")

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Also called by CPFCNPJFinaliza to reopen the keyboard after an invalid CPF.
    ''' </summary>
    Private Sub txtCPF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCPF.Click
        Try

            AbreTecladoVirtual(txtCPF, eTipoTeclado.CPF)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Also called by CPFCNPJFinaliza to reopen the keyboard after an invalid CNPJ.
    ''' </summary>
    Private Sub txtCNPJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCNPJ.Click
        Try

            AbreTecladoVirtual(txtCNPJ, eTipoTeclado.CNPJ)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to the Continue button; CPFCNPJFinaliza calls it with Nothing for both arguments,
    ''' so e may be Nothing.
    ''' </summary>
    Private Sub btnF2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnF2.ItemClick
        btnMenu_Continua_ItemClick(btnMenu_Continua, e)
    End Sub

    ''' <summary>
    ''' Reloads the days for the month (index plus 1) and the year, and keeps the previous day index
    ''' if it is still inside the list. Otherwise it picks the last entry. For example, a previous
    ''' index of 30 with a reloaded list of 30 items selects index 29. A previous index of -1 stays
    ''' -1.
    ''' </summary>
    Private Sub cboMes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMes.SelectedIndexChanged
        If cboMes.SelectedIndex > -1 Then
            Dim ItemAtual As Integer = cboDia.SelectedIndex
            Me.CarregarDiasDoMes(cboMes.SelectedIndex + 1, C_numCampo(cboAno.Text, False))
            If ItemAtual < cboDia.Items.Count Then
                cboDia.SelectedIndex = ItemAtual
            Else
                cboDia.SelectedIndex = cboDia.Items.Count - 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Changing the year does not reload the day list here.
    ''' </summary>
    Private Sub cboAno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAno.SelectedIndexChanged

    End Sub

    Private Sub txtNomeTimeFutebol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeTimeFutebol.KeyDown

        ' F3 opens the TimesFutebol picker into the field, and Backspace calls LimpaeFoco on it.
        If e.KeyCode = Keys.F3 Then
            Call TelaEscolheItem("TimesFutebol", txtNomeTimeFutebol, "", True, "", "")
            e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
            Call LimpaeFoco(txtNomeTimeFutebol, True)
        End If

    End Sub

End Class
