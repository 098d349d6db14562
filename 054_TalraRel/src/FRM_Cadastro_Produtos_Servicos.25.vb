' Manages a product's PIS, COFINS and IPI entries for the current store. Each entry carries a CST
' (not for IPI), a calculation type, a rate and a validity period. The insert path checks the
' entry fields, skips the call while gravando is set, and picks the rate from the field that
' matches the calculation type. It then calls the shared insert routine, reloads the grid and
' clears the fields. The delete path takes the Guid of the selected grid row, and both paths
' rebuild stored-procedure calls as text. The combo and CST handlers keep the percent and R$ rate
' fields enabled to match calculation-type index 1 or 2; index 0 enables neither.
Imports System.Math
Imports ClassesDraveDex.Entidades
Imports ClassesDraveDex
Imports ClassesDraveDex.Helper
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.NFCe
Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "COFINS"

#Region "Produto COFINS Insert"

    ''' <summary>
    ''' Builds one "Produto_&lt;tax&gt;_Insert" call as text from comma-separated arguments. Each
    ''' argument is formatted by C_numCampo, C_strCampo or C_dateCampo. The order is product, CST,
    ''' calculation type, value, store, user, start date, end date. IPI drops the CST, so its
    ''' procedure gets seven arguments instead of eight.
    ''' </summary>
    Private Sub ProdutoPISCofinsIPIInsert(ByVal CodigoProduto As String, ByVal CstMultiplos As String, ByVal TipoCalculoMultiplos As String, ByVal Valor As Decimal, ByVal ConfigLoja As String, ByVal ConfigUsuarioNome As String, ByVal Tributo As TipoTriburacao, ByVal InicioVigencia As String, ByVal FimVigencia As String)
        Dim comando As String
        Try
            Select Case Tributo
                Case TipoTriburacao.PIS
                    ' The trailing space separates the procedure name from the first argument
                    ' appended below.
                    comando = "Produto_PIS_Insert "
                Case TipoTriburacao.Cofins
                    comando = "Produto_COFINS_Insert "
                Case TipoTriburacao.IPI
                    comando = "Produto_IPI_Insert "
            End Select

            comando &= C_numCampo(CodigoProduto, False)
            ' Only PIS and COFINS entries have a CST, so for IPI the next argument after the
            ' product code is the calculation type.
            If Tributo <> TipoTriburacao.IPI Then
                comando += "," + C_strCampo(CstMultiplos, False, 1, False)
            End If
            ' The combo's displayed Text is sent, not its index, so the procedure receives the
            ' visible label of the calculation type.
            comando += "," + C_strCampo(TipoCalculoMultiplos, False, 1, False)
            ' Valor is either a percentage or a currency amount, depending on the calculation
            ' type. Callers leave it at zero when no type is chosen.
            comando += "," + C_numCampo(Valor, False)
            comando += "," + C_numCampo(ConfigLoja, False)
            comando += "," + C_strCampo(ConfigUsuarioNome, False, 1, False)
            comando += "," + C_dateCampo(InicioVigencia)
            comando += "," + C_dateCampo(FimVigencia)


            ' The last two flags here are False, True; the delete and store-copy calls in this
            ' file pass True, False.
            ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoFuncoesDados, comando,
                                                                       ClassesDraveDex.Configuracoes.Config.TemWEB, False, True)
        Catch ex As Exception
            ' Failures, a failed insert included, are logged and raised again here, so callers
            ' show them and stop before they reload and clear the form.
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString)
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Order matters: validation runs first, then the gravando guard. So validation messages can
    ''' still appear while a save is in progress, but the insert itself is skipped.
    ''' </summary>
    Private Sub btInserirCofins_Click(sender As System.Object, e As System.EventArgs) Handles UcDadosFiscais1.btInserirCofins_Click
        Dim ALIQUOTA As Decimal

        Try
            'Add validar
            If validarCOFINSMultiplos() = False Then
                Exit Sub
            End If

            ' While the form is saving, the click is ignored without any message.
            If gravando Then
                Exit Sub
            End If


            ' Only the field matching the calculation type is read. With index 2, a value left in
            ' the percent field is ignored. With index 0, or no selection, ALIQUOTA stays at its
            ' default of 0.
            If UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = 1 Then
                ALIQUOTA = C_dblCampo(UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Text)
            End If
            If UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = 2 Then
                ALIQUOTA = C_dblCampo(UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Text)
            End If

            ' The store comes from ConfigLoja and the operator from Config.ConfigUsuarioNome, so
            ' each entry is recorded per store and per user.
            ProdutoPISCofinsIPIInsert(txtCodigoProduto.Text, UcDadosFiscais1.txtCstCOFINSMultiplos.Text, UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Text, ALIQUOTA, ConfigLoja, Config.ConfigUsuarioNome, TipoTriburacao.Cofins, UcDadosFiscais1.txtInicioVigenciaCOFINSMultiplos.Text, UcDadosFiscais1.txtFimVigenciaCOFINSMultiplos.Text)
            ' Reloading before clearing shows the new row at once. If the insert threw, control
            ' jumps to the catch below and both steps are skipped, so the typed values stay on
            ' screen.
            carregarCOFINS(txtCodigoProduto.Text)

            limparCOFINS()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

#End Region

#Region "PIS, COFINS, IPI"

    ''' <summary>
    ''' Deletes the first selected COFINS row after a Yes/No confirmation. With several rows
    ''' selected, only SelectedRows(0) is removed.
    ''' </summary>
    Private Sub btExcluirCofins_Click(sender As System.Object, e As System.EventArgs) Handles UcDadosFiscais1.btExcluirCofins_Click
        Dim comando As String
        Dim Guid As String

        Try
            If UcDadosFiscais1.gcCOFINS.SelectedRows.Count = 0 Then
                Exit Sub
            End If

            If MessageBox.Show("Deseja excluir o COFINS selecionado?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If


            ' The hidden Guid column identifies the entry among several COFINS rows of the same
            ' product.
            Guid = UcDadosFiscais1.gcCOFINS.SelectedRows(0).Cells("colCOFINSGuid").Value.ToString

            ' The arguments are product code, Guid, store and operator, in the order the delete
            ' procedure expects.
            comando = "Produto_COFINS_Delete "
            comando &= C_numCampo(txtCodigoProduto.Text, False) & ","
            comando &= C_strCampo(Guid, False, 1, False) & "," & C_numCampo(ConfigLoja, False) & "," & C_strCampo(Config.ConfigUsuarioNome, False, 1, False)


            ' A failure is logged by the catch below and not raised again, so the grid reload is
            ' skipped and the row stays visible.
            ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoFuncoesDados, comando,
                                                                       ClassesDraveDex.Configuracoes.Config.TemWEB, True, False)
            carregarCOFINS(txtCodigoProduto.Text)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the IPI entry fields for the next entry. There is no CST to clear for IPI. When the
    ''' index actually changes to 0, the SelectedIndexChanged handler below also disables both rate
    ''' fields.
    ''' </summary>
    Private Sub limparIPI()
        UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = 0
        UcDadosFiscais1.txtAliquotaIPIValorMultiplos.Text = FormataPreco(0)
        UcDadosFiscais1.txtAliquotaIPIPerMultiplos.Text = FormataPreco(0)
        UcDadosFiscais1.txtInicioVigenciaIPIMultiplos.Text = ""
        UcDadosFiscais1.txtFimVigenciaIPIMultiplos.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the PIS entry fields, including the CST. It disables the combo, which is the same
    ''' state the F2 handler leaves for a CST outside the listed codes.
    ''' </summary>
    Private Sub limparPIS()
        UcDadosFiscais1.txtCstPISMultiplos.Text = ""
        UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = 0
        UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = False
        UcDadosFiscais1.txtAliquotaPISValorMultiplos.Text = FormataPreco(0)
        UcDadosFiscais1.txtAliquotaPISPerMultiplos.Text = FormataPreco(0)
        UcDadosFiscais1.txtInicioVigenciaPISMultiplos.Text = ""
        UcDadosFiscais1.txtFimVigenciaPISMultiplos.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the PIS entries of a product for the current store into the grid. The source is set to
    ''' Nothing when there is no dataset, no table or no rows, so the grid empties after the last
    ''' entry is deleted.
    ''' </summary>
    Private Sub carregarPIS(ByVal Codigo As String)
        Dim DSPIS As DataSet

        DSPIS = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute Produto_PIS_Seleciona " & C_numCampo(Codigo, False) & "," & C_numCampo(ConfigLoja, False), ClassesDraveDex.Configuracoes.Config.TemWEB, True)
        If Not DSPIS Is Nothing AndAlso DSPIS.Tables.Count > 0 AndAlso DSPIS.Tables(0).Rows.Count > 0 Then
            UcDadosFiscais1.gcPIS.DataSource = DSPIS.Tables(0)
        Else
            UcDadosFiscais1.gcPIS.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as carregarPIS, using Produto_IPI_Seleciona and the IPI grid.
    ''' </summary>
    Private Sub carregarIPI(ByVal Codigo As String)
        Dim DSIPI As DataSet

        DSIPI = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute Produto_IPI_Seleciona " & C_numCampo(Codigo, False) & "," & C_numCampo(ConfigLoja, False), ClassesDraveDex.Configuracoes.Config.TemWEB, True)
        If Not DSIPI Is Nothing AndAlso DSIPI.Tables.Count > 0 AndAlso DSIPI.Tables(0).Rows.Count > 0 Then
            UcDadosFiscais1.gcIPI.DataSource = DSIPI.Tables(0)
        Else
            UcDadosFiscais1.gcIPI.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Copies one tax table's entries of a product from store Loja to LojaDestino. The procedure
    ''' name is built from Tipo, so one routine serves all three taxes. Errors are logged and not
    ''' raised, so a calling loop continues with the next tax or store.
    ''' </summary>
    Private Sub CopiaLojaPISCofinsIPI(ByVal Codigo As String, ByVal Loja As String, ByVal LojaDestino As String, ByVal Operador As String, ByVal Tipo As TipoTriburacao)
        Dim comando As String
        Dim TipoTabela As String

        Try

            Select Case Tipo
                Case TipoTriburacao.Cofins
                    TipoTabela = "Cofins"
                Case TipoTriburacao.PIS
                    TipoTabela = "PIS"
                Case TipoTriburacao.IPI
                    TipoTabela = "IPI"
            End Select


            ' For example, Tipo PIS gives "Execute Produto_PIS_Copia_Loja " followed by product,
            ' source store, target store and operator.
            ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoFuncoesDados, "Execute Produto_" & TipoTabela & "_Copia_Loja " & C_numCampo(Codigo, False) & "," & C_numCampo(Loja, False) & "," & C_numCampo(LojaDestino, False) & "," & C_strCampo(Operador, False, 1, False),
                                                                       ClassesDraveDex.Configuracoes.Config.TemWEB, True, False)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the PIS entry fields in a fixed order and reports only the first problem. On failure
    ''' it collapses OutlookPanelFiscal, shows a message, moves focus through LimpaeFoco and returns
    ''' False. True means the insert may proceed.
    ''' </summary>
    Private Function validarPISMultiplos() As Boolean
        'Valida PIS
        If String.IsNullOrWhiteSpace(UcDadosFiscais1.txtCstPISMultiplos.Text) Then
            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório selecionar um CST!", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtCstPISMultiplos, False)
            Return False
        End If

        ' These CSTs require a calculation type. Any other CST passes this check with index 0, and
        ' then the rate checks below do not apply.
        If (UcDadosFiscais1.txtCstPISMultiplos.Text = "01" Or
           UcDadosFiscais1.txtCstPISMultiplos.Text = "02" Or
           UcDadosFiscais1.txtCstPISMultiplos.Text = "03" Or
           UcDadosFiscais1.txtCstPISMultiplos.Text = "49" Or
           UcDadosFiscais1.txtCstPISMultiplos.Text = "99") AndAlso
           UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = 0 Then


            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório selecionar um Tipo de cálculo para este CST PIS!", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.cbTipoCalculoPISMultiplos, False)
            Return False

        End If

        ' VB's And does not short-circuit, so every operand is evaluated. CSTs 49 and 99 may keep
        ' a zero rate. For example, CST 49 with index 1 and rate 0 passes, while CST 01 with index
        ' 1 and rate 0 fails.
        If UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = 1 And
           C_dblCampo(UcDadosFiscais1.txtAliquotaPISPerMultiplos.Text) = 0 And
           (Not UcDadosFiscais1.txtCstPISMultiplos.Text = "49" And
           Not UcDadosFiscais1.txtCstPISMultiplos.Text = "99") Then


            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório preencher o campo Aliquota (%) do PIS!", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtAliquotaPISPerMultiplos, False)
            Return False

        End If

        ' Same rule as the percent check above, applied to the R$ field when the calculation type
        ' index is 2.
        If UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = 2 And
           C_dblCampo(UcDadosFiscais1.txtAliquotaPISValorMultiplos.Text) = 0 And
           (Not UcDadosFiscais1.txtCstPISMultiplos.Text = "49" And
           Not UcDadosFiscais1.txtCstPISMultiplos.Text = "99") Then

            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório preencher o campo Aliquota (R$) do PIS!", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtAliquotaPISValorMultiplos, False)
            Return False

        End If

        ' The start of validity is required and must parse with IsDate under the current culture.
        If String.IsNullOrWhiteSpace(UcDadosFiscais1.txtInicioVigenciaPISMultiplos.Text) Then
            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório preencher o campo Início de Vigência do PIS!", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtInicioVigenciaPISMultiplos, False)
            Return False
        Else
            If Not IsDate(UcDadosFiscais1.txtInicioVigenciaPISMultiplos.Text) Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Data de Início de Vigência do PIS inválida!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtInicioVigenciaPISMultiplos, False)
                Return False
            End If
        End If

        ' The end of validity is optional. When given, it must parse and must not fall before the
        ' start. The comparison is a strict <, so an end equal to the start passes.
        If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.txtFimVigenciaPISMultiplos.Text) Then
            If Not IsDate(UcDadosFiscais1.txtFimVigenciaPISMultiplos.Text) Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Data de Fim de Vigência do PIS inválida!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtFimVigenciaPISMultiplos, False)
                Return False
            Else
                ' The start date was already checked above, so converting it here cannot fail.
                If Convert.ToDateTime(UcDadosFiscais1.txtFimVigenciaPISMultiplos.Text) < Convert.ToDateTime(UcDadosFiscais1.txtInicioVigenciaPISMultiplos.Text) Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("Data de Fim de Vigência deve ser maior do que a data Início de Vigência do PIS!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtFimVigenciaPISMultiplos, False)
                    Return False
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Follows the same steps as validarPISMultiplos, without any CST checks. Index 0 is accepted
    ''' with no rate. For index 1 or 2, a zero rate is always rejected, because IPI has no exempt
    ''' CSTs here.
    ''' </summary>
    Private Function validarIPIMultiplos() As Boolean
        If UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = 1 And
           C_dblCampo(UcDadosFiscais1.txtAliquotaIPIPerMultiplos.Text) = 0 Then
            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório preencher o campo Aliquota (%) do IPI!", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtAliquotaIPIPerMultiplos, False)
            Return False
        End If

        If UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = 2 And
           C_dblCampo(UcDadosFiscais1.txtAliquotaIPIValorMultiplos.Text) = 0 Then
            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório preencher o campo Aliquota (R$) do IPI!", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtAliquotaIPIValorMultiplos, False)
            Return False
        End If

        If String.IsNullOrWhiteSpace(UcDadosFiscais1.txtInicioVigenciaIPIMultiplos.Text) Then
            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório preencher o campo Início de Vigência do IPI!", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtInicioVigenciaIPIMultiplos, False)
            Return False
        Else
            If Not IsDate(UcDadosFiscais1.txtInicioVigenciaIPIMultiplos.Text) Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Data de Início de Vigência do IPI inválida!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtInicioVigenciaIPIMultiplos, False)
                Return False
            End If
        End If

        If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.txtFimVigenciaIPIMultiplos.Text) Then
            If Not IsDate(UcDadosFiscais1.txtFimVigenciaIPIMultiplos.Text) Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Data de Fim de Vigência do IPI inválida!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtFimVigenciaIPIMultiplos, False)
                Return False
            Else
                If Convert.ToDateTime(UcDadosFiscais1.txtFimVigenciaIPIMultiplos.Text) < Convert.ToDateTime(UcDadosFiscais1.txtInicioVigenciaIPIMultiplos.Text) Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("Data de Fim de Vigência deve ser maior do que a data Início de Vigência do IPI!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtFimVigenciaIPIMultiplos, False)
                    Return False
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' F2 opens the CST picker for "CST PIS" and then derives the calculation type from the chosen
    ''' code. 01 and 02 force percent and 03 forces R$, with the combo locked in both cases. 49 and
    ''' 99 reset to index 0 and let the user choose, and any other code leaves everything disabled.
    ''' </summary>
    Private Sub txtCstPISMultiplos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F2 Then
            TelaEscolheItem("CST PIS", UcDadosFiscais1.txtCstPISMultiplos, "", True, "", "")
            If UcDadosFiscais1.txtCstPISMultiplos.Text = "01" Or
               UcDadosFiscais1.txtCstPISMultiplos.Text = "02" Then

                'se for 01 ou 02 entao %
                UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = "1"
                ' The string "1" is converted to the integer index. The assignment also fires the
                ' SelectedIndexChanged handler below, which sets the same rate-field states as the
                ' lines that follow.
                UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaPISPerMultiplos.Enabled = True
                UcDadosFiscais1.txtAliquotaPISValorMultiplos.Enabled = False

            ElseIf UcDadosFiscais1.txtCstPISMultiplos.Text = "03" Then

                'se for 03 entao R$
                UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = "2"
                UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaPISPerMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaPISValorMultiplos.Enabled = True

            ElseIf UcDadosFiscais1.txtCstPISMultiplos.Text = "49" Or
                   UcDadosFiscais1.txtCstPISMultiplos.Text = "99" Then

                'se for 99 ou 49 habilita combo escolher tipo
                UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = "0"
                UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = True
                UcDadosFiscais1.txtAliquotaPISPerMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaPISValorMultiplos.Enabled = False

            Else
                UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = "0"
                UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaPISPerMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaPISValorMultiplos.Enabled = False
            End If


            ' The key is not marked handled, so the control still processes F2 after the picker
            ' closes.
            e.Handled = False
            Exit Sub
        End If

        If e.KeyCode = Keys.Back Then
            ' Backspace clears the whole CST rather than one character. The combo and rate fields
            ' keep their current state.
            UcDadosFiscais1.txtCstPISMultiplos.Text = "" : Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enables only the rate field that matches the chosen PIS calculation type: 1 for percent, 2
    ''' for R$, anything else for neither. A disabled field keeps its text, but the insert reads
    ''' only the field that matches the index.
    ''' </summary>
    Private Sub cbTipoCalculoPISMultiplos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles UcDadosFiscais1.cbTipoCalculoPISMultiplos_SelectedIndexChanged
        If UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = "1" Then

            UcDadosFiscais1.txtAliquotaPISPerMultiplos.Enabled = True
            UcDadosFiscais1.txtAliquotaPISValorMultiplos.Enabled = False

        ElseIf UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = "2" Then

            UcDadosFiscais1.txtAliquotaPISPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaPISValorMultiplos.Enabled = True

        ElseIf UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = "0" Then

            UcDadosFiscais1.txtAliquotaPISPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaPISValorMultiplos.Enabled = False

        Else
            UcDadosFiscais1.txtAliquotaPISPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaPISValorMultiplos.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' IPI counterpart of the PIS combo handler, with the same index-to-field mapping.
    ''' </summary>
    Private Sub cbTipoCalculoIPIMultiplos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles UcDadosFiscais1.cbTipoCalculoIPIMultiplos_SelectedIndexChanged
        If UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = "1" Then

            UcDadosFiscais1.txtAliquotaIPIPerMultiplos.Enabled = True
            UcDadosFiscais1.txtAliquotaIPIValorMultiplos.Enabled = False

        ElseIf UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = "2" Then

            UcDadosFiscais1.txtAliquotaIPIPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaIPIValorMultiplos.Enabled = True

        ElseIf UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = "0" Then

            UcDadosFiscais1.txtAliquotaIPIPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaIPIValorMultiplos.Enabled = False

        Else
            UcDadosFiscais1.txtAliquotaIPIPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaIPIValorMultiplos.Enabled = False
        End If
    End Sub

#End Region

End Class
