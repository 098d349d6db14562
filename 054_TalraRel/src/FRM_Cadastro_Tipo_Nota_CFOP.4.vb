' Form code that loads, validates, saves and deletes the link between a note type and its CFOP,
' CST/CSOSN, PIS/COFINS and stock or financial options. SelecionaRegistro first calls LimpaCampos
' to restore defaults, then runs the listing procedure for a code and copies each non-null column
' into its control, using SelecionaItem to turn stored values into ItemCombo indices. BotaoGravar
' checks the Gravar permission, runs VerificaCamposObrigatorio unless the selected note type's
' value is 8, asks for confirmation and then calls UpdateRegistro. BotaoExcluir deletes by the
' selected note type's value. The Inserindo flag is shared state: BotaoCancela clears it, and
' FechaTela will not close the form while it is set.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.AutoCompleteComboBox

Partial Public Class FRM_Cadastro_Tipo_Nota_CFOP
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once every column has been copied without an exception, and False after the
    ''' error has been shown and logged.
    ''' </summary>
    Private Function SelecionaRegistro(Codigo As String, TemGUID As Boolean) As Boolean
        Dim I As Integer
        Dim SQL As String
        Dim DsMov As DataSet

        ' The wait cursor is put back to the default in the Finally block, whether loading
        ' succeeds or fails.
        Cursor.Current = Cursors.WaitCursor

        Try
            Dim optSimples As Boolean

            ' Clearing first means a null column leaves the new-record default in place rather
            ' than the previous record's value.
            Call LimpaCampos()

            ' Codigo is appended to the procedure call as its argument with no quoting.
            SQL = "EXECUTE TIPONF_CFOP_Listar " & Codigo.ToString

            DsMov = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, Config.TemWEB, True)

            ' With no row, the PIS/COFINS box follows the note type's position: below index 8 it
            ' is checked, and above 8 it copies chkTributado, which LimpaCampos has just set to
            ' False. At exactly 8 it is left as it was, because LimpaCampos does not reset it.
            If DsMov.Tables(0).Rows.Count < 1 Then
                If cBoxTipoNota.SelectedIndex < 8 Then
                    Me.chkTributadoPISCOFINS.Checked = True
                End If
                If cBoxTipoNota.SelectedIndex > 8 Then
                    Me.chkTributadoPISCOFINS.Checked = chkTributado.Checked
                End If
            End If
            ' Every read below takes row 0, so the first row of the result decides all the fields.
            For I = 0 To DsMov.Tables(0).Rows.Count - 1

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("FinalidadeNFe"))) Then
                    ' Enum.Parse accepts a member name or a numeric string. Unknown text throws,
                    ' which sends control to Catch and leaves the later fields at their defaults.
                    cBoxFinalidadeNFe.SelectedValue = [Enum].Parse(GetType(FinalidadeNFeEnum), DsMov.Tables(0).Rows(0).Item("FinalidadeNFe").ToString())
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("Operador"))) Then
                    Me.txtOperador.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("Operador"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("DT_ATUALIZACAO"))) Then
                    ' 01/01/1900 counts as "never updated" and shows an empty field. Any other
                    ' date is shown as a short date in the current culture.
                    If DsMov.Tables(0).Rows(0).Item("DT_ATUALIZACAO") = "01/01/1900" Then
                        Me.txtDataAtualizacao.Text = ""
                    Else
                        Me.txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(DsMov.Tables(0).Rows(0).Item("DT_ATUALIZACAO")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("TipoDoc"))) And cBoxTipoDocumento.Items.Count > 0 Then
                    ' SelecionaItem returns -1 for a code that is not in the list, which clears
                    ' the selection.
                    cBoxTipoDocumento.SelectedIndex = SelecionaItem(cBoxTipoDocumento, Convert.ToInt16(DsMov.Tables(0).Rows(0).Item("TipoDoc")))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("Tributado"))) Then
                    Me.chkTributado.Checked = Convert.ToBoolean(DsMov.Tables(0).Rows(0).Item("Tributado"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("CodigoTipoNota"))) Then
                    ' Later steps in this loop read this new index: the service and substitution
                    ' CFOP tests and the PIS/COFINS fallback.
                    cBoxTipoNota.SelectedIndex = SelecionaItem(cBoxTipoNota, DsMov.Tables(0).Rows(0).Item("CodigoTipoNota"))
                End If


                ' When the column is null or empty, or the combo is disabled, the selection is
                ' cleared to -1. VerificaCamposObrigatorio then rejects that on save unless
                ' chkTributado is checked.
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("COD_CFOP_TRIB"))) AndAlso DsMov.Tables(0).Rows(0).Item("COD_CFOP_TRIB") <> String.Empty AndAlso cBoxCFOPTrib.Enabled Then
                    cBoxCFOPTrib.SelectedIndex = SelecionaItem(cBoxCFOPTrib, DsMov.Tables(0).Rows(0).Item("COD_CFOP_TRIB"))
                Else
                    cBoxCFOPTrib.SelectedIndex = -1
                End If

                ' Taken together, the two index tests pass only when cBoxTipoNota is at index 1.
                ' For any other note type this combo keeps the first item that LimpaCampos
                ' selected.
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("COD_CFOP_SERV"))) AndAlso DsMov.Tables(0).Rows(0).Item("COD_CFOP_SERV") <> String.Empty AndAlso cBoxCFOPServ.Enabled AndAlso cBoxTipoNota.SelectedIndex < 7 AndAlso cBoxTipoNota.SelectedIndex = 1 Then
                    cBoxCFOPServ.SelectedIndex = SelecionaItem(cBoxCFOPServ, DsMov.Tables(0).Rows(0).Item("COD_CFOP_SERV"))
                End If

                ' Same rule as the service CFOP: loaded only when the note type is at index 1.
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("COD_CFOP_SUBS"))) AndAlso DsMov.Tables(0).Rows(0).Item("COD_CFOP_SUBS") <> String.Empty AndAlso cBoxCFOPSubs.Enabled AndAlso cBoxTipoNota.SelectedIndex < 7 AndAlso cBoxTipoNota.SelectedIndex = 1 Then
                    cBoxCFOPSubs.SelectedIndex = SelecionaItem(cBoxCFOPSubs, DsMov.Tables(0).Rows(0).Item("COD_CFOP_SUBS"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("NATUREZA_OPERACAO"))) Then
                    Me.txtNaturezaOp.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("NATUREZA_OPERACAO"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("CSOSN"))) Then
                    ' Only the exact text "1" marks the record as Simples. A null column or any
                    ' other value selects the CST path.
                    If DsMov.Tables(0).Rows(0).Item("CSOSN").ToString = "1" Then
                        optSimples = True
                    Else
                        optSimples = False
                    End If
                Else
                    optSimples = False
                End If

                ' COD_CST goes into cbCSOSN for Simples records and into cbCST otherwise. The
                ' combo that is not used keeps index 0 from LimpaCampos.
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("CSOSN"))) And optSimples Then
                    If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("COD_CST"))) Then
                        cbCSOSN.SelectedItem = DsMov.Tables(0).Rows(0).Item("COD_CST")
                    End If
                Else
                    If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("COD_CST"))) Then
                        cbCST.SelectedItem = DsMov.Tables(0).Rows(0).Item("COD_CST")
                    End If
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("infCpl"))) Then
                    Me.txtInfAdic.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("infCpl"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("MovimentaEstoque"))) Then
                    Obj_MovimentarEstoqueChk.Checked = Convert.ToBoolean(DsMov.Tables(0).Rows(0).Item("MovimentaEstoque"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("RealizaRecebimento"))) Then
                    Obj_RealizarRecebimentoChk.Checked = Convert.ToBoolean(DsMov.Tables(0).Rows(0).Item("RealizaRecebimento"))
                End If
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("CancelaContasAPagar"))) Then
                    Obj_CancelarContasAPagarChk.Checked = Convert.ToBoolean(DsMov.Tables(0).Rows(0).Item("CancelaContasAPagar"))
                End If
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("EfetuaCreditoCliente"))) Then
                    Obj_EfetuarCreditoContaClienteChk.Checked = Convert.ToBoolean(DsMov.Tables(0).Rows(0).Item("EfetuaCreditoCliente"))
                End If
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("InfoAddFisco"))) Then
                    Me.txtInfAdicFisco.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("InfoAddFisco"))
                End If
                ' para preCO
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("PrecoAUsar"))) Then
                    ' A value of 0 checks the sale-price option and 1 checks the cost option. Any
                    ' other value unchecks the cost option and leaves the sale option untouched.
                    If Convert.ToInt16(DsMov.Tables(0).Rows(0).Item("PrecoAUsar")) = 0 Then
                        Me.rBtnPrecovenda.Checked = IIf(Convert.ToInt16(DsMov.Tables(0).Rows(0).Item("PrecoAUsar")) = 0, True, False)
                    Else
                        rBtnPrecoCusto.Checked = IIf(Convert.ToInt16(DsMov.Tables(0).Rows(0).Item("PrecoAUsar")) = 1, True, False)
                    End If
                End If
                'Fim Valor de Custo/Venda
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("TributadoPISCOFINS"))) Then
                    Me.chkTributadoPISCOFINS.Checked = Convert.ToBoolean(DsMov.Tables(0).Rows(0).Item("TributadoPISCOFINS"))
                Else
                    ' A null column uses the same fallback as an empty result, but now with the
                    ' note type and chkTributado just loaded from the row. For example, index 9
                    ' with Tributado = 1 checks the box.
                    If cBoxTipoNota.SelectedIndex < 8 Then
                        Me.chkTributadoPISCOFINS.Checked = True
                    End If
                    If cBoxTipoNota.SelectedIndex > 8 Then
                        Me.chkTributadoPISCOFINS.Checked = chkTributado.Checked
                    End If
                End If
                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("CST_PIS"))) Then
                    txtCstPIS.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("CST_PIS"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("TipoCalculoPIS"))) And cbTipoCalculoPIS.Items.Count > 0 Then
                    ' Setting SelectedItem to a string matches the text of the listed items. This
                    ' is guarded by the item count, while the COFINS calculation type below is set
                    ' without that guard.
                    cbTipoCalculoPIS.SelectedItem = Convert.ToString(DsMov.Tables(0).Rows(0).Item("TipoCalculoPIS"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("AliquotaPISPer"))) Then
                    txtAliquotaPISPer.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("AliquotaPISPer"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("AliquotaPISValor"))) Then
                    txtAliquotaPISValor.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("AliquotaPISValor"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("CST_COFINS"))) Then
                    txtCstCOFINS.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("CST_COFINS"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("TipoCalculoCOFINS"))) Then
                    cbTipoCalculoCOFINS.SelectedItem = Convert.ToString(DsMov.Tables(0).Rows(0).Item("TipoCalculoCOFINS"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("AliquotaCOFINSPer"))) Then
                    txtAliquotaCOFINSPer.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("AliquotaCOFINSPer"))
                End If

                If Not (IsDBNull(DsMov.Tables(0).Rows(0).Item("AliquotaCOFINSValor"))) Then
                    txtAliquotaCOFINSValor.Text = Convert.ToString(DsMov.Tables(0).Rows(0).Item("AliquotaCOFINSValor"))
                End If

            Next

            ' Assigning to the function name sets the value this function returns.
            SelecionaRegistro = True
        Catch ex As Exception
            ' Fields copied before the failing column keep their loaded values.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            SelecionaRegistro = False
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Puts every control into the state used for a new record. SelecionaRegistro relies on this to
    ''' supply defaults for null columns. The PIS/COFINS checkbox and the price option buttons are
    ''' not touched here.
    ''' </summary>
    Private Sub LimpaCampos()

        Me.txtOperador.Text = ""
        Me.txtDataAtualizacao.Text = ""

        Me.txtNaturezaOp.Text = String.Empty

        Me.txtInfAdic.Text = String.Empty
        Me.txtInfAdicFisco.Text = String.Empty


        ' SelecionaRegistro only loads stored CFOPs into enabled combos, so the combos are enabled
        ' again here before loading.
        Me.cBoxCFOPTrib.Enabled = True
        Me.cBoxCFOPSubs.Enabled = True
        Me.cBoxCFOPServ.Enabled = True


        If Me.cBoxCFOPTrib.Items.Count > 0 Then
            Me.cBoxCFOPTrib.SelectedIndex = 0
        End If

        If Me.cBoxCFOPSubs.Items.Count > 0 Then
            Me.cBoxCFOPSubs.SelectedIndex = 0
        End If

        If Me.cBoxCFOPServ.Items.Count > 0 Then
            Me.cBoxCFOPServ.SelectedIndex = 0
        End If

        ' Index 0 is the "nothing chosen" position that VerificaCamposObrigatorio checks for CST
        ' and CSOSN.
        Me.cbCST.SelectedIndex = 0
        Me.cbCSOSN.SelectedIndex = 0
        chkTributado.Checked = False

        If Me.cBoxTipoDocumento.Items.Count > 0 Then
            ' The default document type is the second item, not the first.
            Me.cBoxTipoDocumento.SelectedIndex = 1
        End If

        ' New records default to moving stock and taking payment, but not to cancelling payables
        ' or crediting the customer.
        Obj_MovimentarEstoqueChk.Checked = True
        Obj_RealizarRecebimentoChk.Checked = True
        Obj_CancelarContasAPagarChk.Checked = False
        Obj_EfetuarCreditoContaClienteChk.Checked = False

        Me.txtInfAdic.Text = String.Empty

        If Me.cBoxFinalidadeNFe.Items.Count > 0 Then
            Me.cBoxFinalidadeNFe.SelectedIndex = 0
        End If


        ' The PIS and COFINS fields are reset by their own routines.
        limparCOFINS()
        limparPIS()

    End Sub

    ''' <summary>
    ''' Each failed check shows a message, focuses a control and leaves through Exit Function, which
    ''' returns the default False. True is returned only when all four checks pass.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        Try
            ' Index 0 counts as no note type, so the first list entry cannot be saved.
            If cBoxTipoNota.SelectedIndex <= 0 Then
                FuncoesDados.MontaMsgBox("Informe o Tipo de Nota!", 2, Config.paf_nome)
                cBoxTipoNota.Focus()
                Exit Function
            End If

            ' When the note is not taxed, a CST or a CSOSN beyond index 0 is required. Focus goes
            ' to the note type combo, not to the CST combo.
            If chkTributado.Checked = False And cbCST.SelectedIndex = 0 And cbCSOSN.SelectedIndex = 0 Then
                FuncoesDados.MontaMsgBox("Informe o CST ou CSON!", 2, Config.paf_nome)
                cBoxTipoNota.Focus()
                Exit Function
            End If

            ' The CFOP is only required when chkTributado is unchecked. Index 0 is accepted here,
            ' since only -1 fails.
            If cBoxCFOPTrib.SelectedIndex < 0 And chkTributado.Checked = False Then
                FuncoesDados.MontaMsgBox("Informe o CFOP!", 2, Config.paf_nome)
                cBoxCFOPTrib.Focus()
                Exit Function
            End If


            ' The nature of operation is required in every case where validation runs.
            If Me.txtNaturezaOp.Text = String.Empty Then
                FuncoesDados.MontaMsgBox("Informe a Natureza da Operação!", 2, Config.paf_nome)
                txtNaturezaOp.Focus()
                Exit Function
            End If

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    Private Sub BotaoCancela()
        ' Clearing the flag first lets FechaTela close the form again.
        Inserindo = False

        If Not IsNothing(Me.cBoxTipoNota.SelectedItem) Then
            Me.cBoxTipoNota.SelectedIndex = 0
        End If

        HabilitaBotoesToolBar()
        SelectReg()
    End Sub

    ''' <summary>
    ''' The order of steps is permission, validation, confirmation, then save. True is returned only
    ''' after UpdateRegistro succeeds, and an exception falls through with the default False.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        Try
            If Not Gravar Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 2, Config.paf_nome)

                Return False
            End If

            ' ValueMember is read late-bound from SelectedItem. A note type whose value is 8 skips
            ' all required-field checks.
            If Me.cBoxTipoNota.SelectedItem.ValueMember <> 8 Then
                If Not VerificaCamposObrigatorio() Then Return False
            End If


            ' A reply of 7 to the yes/no prompt cancels the save without an error.
            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = 7 Then Return False
            If Not UpdateRegistro() Then Return False
            FuncoesDados.MontaMsgBox("Salvo com sucesso!", 1, Config.paf_nome)
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike validation, this check accepts index 0 and rejects only "no selection" (-1).
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim SQL As String
        Try
            If Me.cBoxTipoNota.SelectedIndex < 0 Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Return False
            End If
            If Not Excluir Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 2, Config.paf_nome)
                Return False
            End If
            ' Declining the prompt leaves through Exit Function, which returns False.
            If FuncoesDados.MontaMsgBox("Deseja excluir o vinculo para o Tipo de Nota: " & GetSelectedDisplay(Me.cBoxTipoNota.SelectedItem) & "?", 4, Config.paf_nome) = 7 Then Exit Function

            ' The note type's ValueMember, passed through Formata_Texto_Dados, is the procedure's
            ' only argument.
            SQL = "Execute TIPONF_CFOP_Delete " & FuncoesDados.Formata_Texto_Dados(GetSelectedValue(Me.cBoxTipoNota.SelectedItem))

            ' The result of DeletaRegistro is passed back to the caller unchanged.
            If Not FuncoesDados.ComCLS.DeletaRegistro(Config.ConexaoDados, SQL, Config.TemWEB) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' While a new item is being inserted, closing is refused with a message. Otherwise only a
    ''' reply of 6 closes the form.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If Not Inserindo Then
                ' Pending window messages are processed before the modal prompt appears.
                Application.DoEvents()
                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = 6 Then
                    Me.Close()
                Else
                    Exit Sub
                End If
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Linear scan that skips String entries (such as placeholder text) and compares each
    ''' ItemCombo's ValueMember with valor using VB's loose Object equality. It returns the first
    ''' matching index, or -1. For example, with items ["Selecione", value 5, value 7] and valor 7,
    ''' it returns 2.
    ''' </summary>
    Private Function SelecionaItem(ByVal combo As ComboBox, valor As Object) As Integer
        Dim enc As Boolean = False
        Dim i As Integer = 0
        Dim item As ItemCombo
        Dim iSelectItem As Integer

        For i = 0 To combo.Items.Count - 1
            If Not TypeOf combo.Items(i) Is String Then
                item = CType(combo.Items(i), ItemCombo)

                If item.ValueMember = valor Then
                    enc = True
                    Return i
                End If
            End If
        Next
        If Not enc Then
            Return -1
        Else
            Return iSelectItem
        End If
    End Function

    ''' <summary>
    ''' A String item gives "", an ItemCombo gives its ValueMember, and Nothing gives Nothing.
    ''' </summary>
    Private Function GetSelectedValue(comboSelectItem As Object) As Object
        Dim iValue As Object = Nothing

        If TypeOf comboSelectItem Is String Then
            iValue = ""
        Else
            Dim item As ItemCombo
            item = CType(comboSelectItem, ItemCombo)

            If Not item Is Nothing Then
                iValue = item.ValueMember
            End If
        End If

        Return iValue

    End Function

    ''' <summary>
    ''' Returns the DisplayMember of an ItemCombo, or Nothing when no item is given. Unlike
    ''' GetSelectedValue, it has no String branch.
    ''' </summary>
    Private Function GetSelectedDisplay(comboSelectItem As Object) As Object
        Dim iDisplay As Object = Nothing
        Dim item As ItemCombo


        item = CType(comboSelectItem, ItemCombo)

        If Not item Is Nothing Then
            iDisplay = item.DisplayMember
        End If

        Return iDisplay

    End Function

End Class
