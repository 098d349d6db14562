' Manages a product's supplier reference codes per store, a grid of COFINS tax entries, and key
' handlers for the fiscal lookup fields. Adding or deleting a supplier reference runs SQL or a
' stored procedure through ComCLS.RetornaDataSet, then CarregaFornecedores rebinds the supplier
' grid for the current product and store. Clicking or pressing keys in that grid copies the
' current row into the supplier and reference fields through AtualizaCamposForn. The supplier's
' code travels in txtFornecedor.Tag rather than in its text. In the COFINS region the chosen CST
' decides the calculation type and which rate box is enabled, and validarCOFINSMultiplos checks
' those same fields, returning False at the first failing check.
Imports EmissorEletronico
Imports ClassesMisterChefNet
Imports Util.Conversoes.Converters

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton1.Click

        ' With no product code loaded this leaves silently, while the two checks below show a
        ' warning and move the focus to the empty field.
        If txtCodigoProduto.text.CompareTo("") = 0 Then Exit Sub

        If txtFornecedor.text.CompareTo("") = 0 Then
            MessageBox.Show("Preencha o fornecedor.", "Pririro MisterChef", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtFornecedor.Focus()
            Exit Sub
        End If

        If txtCodigoReferencia.text.CompareTo("") = 0 Then
            MessageBox.Show("Preencha o código de referência.", "Pririro MisterChef", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtCodigoReferencia.Focus()
            Exit Sub
        End If

        ' The duplicate test is keyed on store, supplier and reference only, not on product, so a
        ' reference already used by that supplier in this store is rejected even when it belongs
        ' to another product. The typed reference is normalised the same way as for the insert, so
        ' "12 34" is checked as "1234".
        If ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados,
                                 "Select 1 From EstoqueFornecedores WHERE [CodigoLoja_FK] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja) & " AND [CodigoFornecedor_FK] = " & C_numCampo(txtFornecedor.Tag.ToString) &
                                 " AND [CodigoReferencia] = '" & txtCodigoReferencia.text.Replace(" ", "").Replace("'", "''") & "'", Configuracoes.Config.TemWEB).Tables(0).Rows.Count > 0 Then
            MessageBox.Show("Já existe este código de referência cadastrado para este fornecedor.", "Pririro MisterChef", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        Dim ds As DataSet

        Try
            ' The stored code has spaces removed and quotes doubled. The duplicate check above
            ' compares the text the same way.
            ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "Execute EstoqueFornecedor_Insert " & C_numCampo(txtCodigoProduto.text) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja) & "," & C_numCampo(txtFornecedor.Tag.ToString) & ",'" & txtCodigoReferencia.text.Replace(" ", "").Replace("'", "''") & "'", Configuracoes.Config.TemWEB)

        Catch ex As Exception
            ' An insert failure is only shown to the user and nothing is logged here; execution
            ' still falls through to the grid reload.
            MessageBox.Show("Problemas ao inserir registro.", "Pririro MisterChef", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' The reload runs whether the insert succeeded or failed, and when a product is loaded it
        ' also clears the supplier and reference fields.
        CarregaFornecedores()

    End Sub
    ''' <summary>
    ''' Binds the supplier grid to EstoqueFornecedor_Select for the product and the configured
    ''' store. With a product code it also clears the supplier text, its Tag and the reference, so
    ''' the next add starts empty. With no code the grid is unbound and the fields are left as they
    ''' are.
    ''' </summary>
    Private Sub CarregaFornecedores()
        If txtCodigoProduto.text.CompareTo("") <> 0 Then
            gcFornecedores.DataSource = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "Execute EstoqueFornecedor_Select " & C_numCampo(txtCodigoProduto.text) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja), Configuracoes.Config.TemWEB).Tables(0)
            txtFornecedor.Text = ""
            txtFornecedor.Tag = ""
            txtCodigoReferencia.Text = ""
        Else
            gcFornecedores.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Deletes the reference in the grid's current row. Yes deletes it in every store, No only in
    ''' the configured store, and Cancel stops. Either way only stores linked to the logged-in user
    ''' in Loja_Usuario are touched. Example: the row exists in stores 1, 2 and 3 and the user is
    ''' linked to 1 and 3; Yes deletes in 1 and 3, and No deletes only in the configured store, and
    ''' only if that store is 1 or 3.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton2.Click
        Dim Todas As New DialogResult
        Todas = MessageBox.Show("Deseja excluir a referência em todas as lojas?", "Atenção", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' Closing the dialog without choosing also returns Cancel, so it stops here too.
        If Todas = DialogResult.Cancel Then Exit Sub

        Try
            ' IIf adds the single-store filter only when the answer was No. DISTINCT gives one row
            ' per store, so each store gets one delete call. The supplier code from the grid cell
            ' is concatenated as is, while the product and store go through C_numCampo.
            For Each row As DataRow In ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "Select DISTINCT Loja From EstoqueFornecedores EF Join Loja_Usuario LU ON EF.CodigoLoja_FK=LU.loja AND LU.usuario = " & Configuracoes.Config.ConfigUsuarioCodigo & " Where CodigoProduto_FK = " & C_numCampo(txtCodigoProduto.text) &
                                                          " And CodigoFornecedor_FK = " & gcFornecedores.CurrentRow.Cells("Código do Fornecedor").Value & IIf(Todas = DialogResult.No, " And loja = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja), ""), Configuracoes.Config.TemWEB).Tables(0).Rows
                ' Each call passes the store from the loop row, together with the supplier and
                ' reference (through crtTexto) from the grid's current row.
                Dim ds As DataSet = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "Execute EstoqueFornecedor_Delete " & C_numCampo(txtCodigoProduto.text) & "," & row("loja") & "," & gcFornecedores.CurrentRow.Cells("Código do Fornecedor").Value & "," & crtTexto(CStr(gcFornecedores.CurrentRow.Cells("Código de Referência").Value)), Configuracoes.Config.TemWEB)
            Next

        Catch ex As Exception
            ' A failure is logged and shown to the user. Deletes already done for
            ' earlier stores are kept, and the grid is still reloaded below.
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString)
            MessageBox.Show("Problemas ao excluir registro.", "Pririro MisterChef", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' The grid is reloaded after success and after failure alike, so it shows what remains in
        ' the database.
        CarregaFornecedores()
    End Sub
    Private Sub gcFornecedores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcFornecedores.Click
        AtualizaCamposForn()
    End Sub
    ''' <summary>
    ''' Refreshing on both key down and key up keeps the fields in step with the current row,
    ''' whichever of the two events sees the moved selection.
    ''' </summary>
    Private Sub gcFornecedores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcFornecedores.KeyDown
        AtualizaCamposForn()
    End Sub
    Private Sub gcFornecedores_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcFornecedores.KeyUp
        AtualizaCamposForn()
    End Sub
    ''' <summary>
    ''' Fills the Tag with the supplier code and the text boxes with the supplier name and reference
    ''' from the current grid row. Any exception, such as when no row is current, is swallowed, so
    ''' fields set before the failing step keep their new values and the rest keep their old ones.
    ''' </summary>
    Private Sub AtualizaCamposForn()
        Try
            txtFornecedor.tag = gcFornecedores.CurrentRow.Cells("Código do Fornecedor").Value
            txtFornecedor.Text = gcFornecedores.CurrentRow.Cells("Nome do Fornecedor").Value
            txtCodigoReferencia.Text = gcFornecedores.CurrentRow.Cells("Código de Referência").Value
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only digits and control characters such as Backspace are accepted as typed input. Every
    ''' other typed character is marked handled and never reaches the box.
    ''' </summary>
    Private Sub txtCodigoReferencia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoReferencia.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Copies the group and subgroup rows that match the given description and group into store
    ''' Loja. For each row, null columns get defaults, and the insert receives a new GUID, the
    ''' current user's name and the current time. The first insert that returns False calls
    ''' FrmCloseProporção and ends the loop, and rows inserted before it remain.
    ''' </summary>
    Private Sub ReplicarGrupoSubgrupoMultilojas(ByVal Loja As String, ByVal Descricao As String, ByVal Grupo As String)
        Dim DsGrupo As New DataSet
        Dim Descr As String
        Dim ExibeNaVenda As Boolean
        Dim Ordem As String
        Dim PedidoCompleto As Boolean
        Dim Afiliacao As String

        ' Source rows are read from ComCLS.ConfigLojaPadrao, not from the target Loja. Single
        ' quotes in the description and group are doubled before they are placed in the SQL text.
        DsGrupo = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT * FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(ComCLS.ConfigLojaPadrao) & "AND ([DESCRIÇÃO] = '" & Replace(Descricao, "'", "''") & "' AND [GRUPO] = '" & Replace(Grupo, "'", "''") & "')", Configuracoes.Config.TemWEB)
        For i As Integer = 0 To DsGrupo.Tables(0).Rows.Count - 1
            FrmEvento()
            ' The null defaults are "SEM DESCRICAO" for the description, "GRUPO" for the group,
            ' False for the two flags and 0 for the order.
            If IsDBNull(DsGrupo.Tables(0).Rows(i)("Descrição")) Then
                Descr = "SEM DESCRICAO"
            Else
                Descr = DsGrupo.Tables(0).Rows(i)("Descrição")
            End If
            If IsDBNull(DsGrupo.Tables(0).Rows(i)("Grupo")) Then
                Afiliacao = "GRUPO"
            Else
                Afiliacao = DsGrupo.Tables(0).Rows(i)("Grupo")
            End If
            If IsDBNull(DsGrupo.Tables(0).Rows(i)("Exibir na venda")) Then
                ExibeNaVenda = False
            Else
                ExibeNaVenda = DsGrupo.Tables(0).Rows(i)("Exibir na venda")
            End If
            If IsDBNull(DsGrupo.Tables(0).Rows(i)("Ordem")) Then
                ' Ordem is a String, so the default 0 is stored as "0".
                Ordem = 0
            Else
                Ordem = DsGrupo.Tables(0).Rows(i)("Ordem")
            End If
            If IsDBNull(DsGrupo.Tables(0).Rows(i)("Pedido Completo")) Then
                PedidoCompleto = False
            Else
                PedidoCompleto = DsGrupo.Tables(0).Rows(i)("Pedido Completo")
            End If
            ' Only the Boolean result of GrupoSubgrupoInsert decides whether the loop goes on to
            ' the next source row.
            If Not ComCLS.GrupoSubgrupoInsert(Configuracoes.Config.ConexaoDados, Descr, Configuracoes.Config.ConfigUsuarioNome, Now, Afiliacao, Guid.NewGuid.ToString(), Loja, ExibeNaVenda, Ordem, PedidoCompleto, Configuracoes.Config.TemWEB) Then
                FrmCloseProporção()
                Exit Sub
            End If
        Next
    End Sub


    Private Sub btnMontarItensHappyHour_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMontarItensHappyHour.ItemClick
        TelaHappyHour()
    End Sub

    Private Sub txtNaturezaReceita_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F2 Then
            ' F2 opens the NaturezaReceita picker, which writes into the fiscal control's box.
            ' Handled stays False, so the key is not suppressed.
            TelaEscolheItem("NaturezaReceita", UcDadosFiscais1.txtNaturezaReceita)
            e.Handled = False
            Exit Sub
        End If
    End Sub

    Private Sub txtCodigoServicoAbrasf_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F2 Then
            TelaEscolheItem("CodServicoAbrasf", UcDadosFiscais1.txtCodigoServicoAbrasf)
            e.Handled = False
            Exit Sub
        ElseIf (e.KeyValue < 96 Or e.KeyValue > 105) And e.KeyValue <> 194 And e.KeyValue <> 8 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' F2 always opens the ISS exigibility picker. Enter opens it only when the box is empty
    ''' according to SeVazio, so Enter on a filled box passes through.
    ''' </summary>
    Private Sub txtExigibilidadeIss_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F2 Then
            TelaEscolheItem("IndicadorExigibilidadeISS", UcDadosFiscais1.txtExigibilidadeIss)
            e.Handled = False
            Exit Sub
        ElseIf e.KeyCode = Keys.Enter AndAlso SeVazio(UcDadosFiscais1.txtExigibilidadeIss.Text) Then
            TelaEscolheItem("IndicadorExigibilidadeISS", UcDadosFiscais1.txtExigibilidadeIss)
            e.Handled = False
            Exit Sub
        End If
    End Sub

#Region "COFINS Multiplos Aliquotas"

    ''' <summary>
    ''' Resets the COFINS entry fields: the type combo returns to index 0 and is disabled, both
    ''' rates become FormataPreco(0) and both dates are blank. This is the same locked state the CST
    ''' handler sets for a CST it does not recognise.
    ''' </summary>
    Private Sub limparCOFINS()
        UcDadosFiscais1.txtCstCOFINSMultiplos.Text = ""
        UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = 0
        UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = False
        UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Text = FormataPreco(0)
        UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Text = FormataPreco(0)
        UcDadosFiscais1.txtInicioVigenciaCOFINSMultiplos.Text = ""
        UcDadosFiscais1.txtFimVigenciaCOFINSMultiplos.Text = ""
    End Sub

    ''' <summary>
    ''' Uses ConexaoFuncoesDados rather than Configuracoes.Config.ConexaoDados. A missing result or
    ''' an empty table unbinds the grid instead of binding an empty table.
    ''' </summary>
    Private Sub carregarCOFINS(ByVal Codigo As String)
        Dim ds As DataSet = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute Produto_COFINS_Seleciona " & C_numCampo(Codigo) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja), Configuracoes.Config.TemWEB)

        If Not ds Is Nothing AndAlso ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            UcDadosFiscais1.gcCOFINS.DataSource = ds.Tables(0)
        Else
            UcDadosFiscais1.gcCOFINS.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order: CST present; a calculation type chosen for CST 01, 02, 03, 49 and
    ''' 99; a rate matching the type; a valid start date; and, if an end date is given, a valid one
    ''' not earlier than the start. On the first failure the fiscal panel is collapsed, a message is
    ''' shown, LimpaeFoco is called on the field, and False is returned.
    ''' </summary>
    Private Function validarCOFINSMultiplos() As Boolean
        'Validação dos campos obrigatórios do COFINS
        If String.IsNullOrWhiteSpace(UcDadosFiscais1.txtCstCOFINSMultiplos.Text) Then
            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório selecionar um CST!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtCstCOFINSMultiplos)
            Return False
        Else
            If UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "01" Or UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "02" Or UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "03" Or UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "49" Or UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "99" Then
                If UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = 0 Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("É obrigatório selecionar um Tipo de cálculo para este CST COFINS!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos)
                    Return False
                End If
            End If
            ' Index 1 is the percent rate and index 2 is the value rate in R$. CST 49 and 99 must
            ' have a type chosen but may keep a zero rate. Example: CST "01", index 1 and percent
            ' "0,00" fail here, while CST "49" with the same values passes.
            If UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = 1 And C_dblCampo(UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Text) = 0 And (UcDadosFiscais1.txtCstCOFINSMultiplos.Text <> "49" And UcDadosFiscais1.txtCstCOFINSMultiplos.Text <> "99") Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("É obrigatório preencher o campo Aliquota (%) do COFINS!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos)
                Return False
            ElseIf UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = 2 And C_dblCampo(UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Text) = 0 And (UcDadosFiscais1.txtCstCOFINSMultiplos.Text <> "49" And UcDadosFiscais1.txtCstCOFINSMultiplos.Text <> "99") Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("É obrigatório preencher o campo Aliquota (R$) do COFINS!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos)
                Return False
            End If
        End If

        If String.IsNullOrWhiteSpace(UcDadosFiscais1.txtInicioVigenciaCOFINSMultiplos.Text) Then
            OutlookPanelFiscal.Collapsed = True
            MsgBox("É obrigatório preencher o campo Início de Vigência do COFINS!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            LimpaeFoco(UcDadosFiscais1.txtInicioVigenciaCOFINSMultiplos)
            Return False
        Else
            If Not IsDate(UcDadosFiscais1.txtInicioVigenciaCOFINSMultiplos.Text) Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Data de Início de Vigência do COFINS inválida!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtInicioVigenciaCOFINSMultiplos)
                Return False
            End If
        End If

        If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.txtFimVigenciaCOFINSMultiplos.Text) Then
            If Not IsDate(UcDadosFiscais1.txtFimVigenciaCOFINSMultiplos.Text) Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Data de Fim de Vigência do COFINS inválida!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtFimVigenciaCOFINSMultiplos)
                Return False
            Else
                ' Only an end date strictly earlier than the start is rejected, so equal dates
                ' pass even though the message asks for a later date.
                If Convert.ToDateTime(UcDadosFiscais1.txtFimVigenciaCOFINSMultiplos.Text) < Convert.ToDateTime(UcDadosFiscais1.txtInicioVigenciaCOFINSMultiplos.Text) Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("Data de Fim de Vigência deve ser maior do que a data Início de Vigência do COFINS!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtFimVigenciaCOFINSMultiplos)
                    Return False
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' After F2 picks a CST, 01 and 02 force the percent type and 03 forces the value type, with
    ''' the combo locked in both cases. CST 49 and 99 reset the type to 0 and let the user choose
    ''' it. Any other CST locks the type at 0 with both rates disabled. Backspace clears the whole
    ''' CST at once.
    ''' </summary>
    Private Sub txtCstCOFINSMultiplos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F2 Then
            TelaEscolheItem("CST COFINS", UcDadosFiscais1.txtCstCOFINSMultiplos)
            If UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "01" Or UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "02" Then
                ' The string "1" is implicitly converted to the Integer index.
                UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = "1"
                UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Enabled = True
                UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Enabled = False
            ElseIf UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "03" Then
                UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = "2"
                UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Enabled = True
            ElseIf UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "49" Or UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "99" Then
                UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = "0"
                UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = True
                UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Enabled = False
            Else
                UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = "0"
                UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Enabled = False
                UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Enabled = False
            End If
            e.Handled = False
            Exit Sub
        ElseIf e.KeyCode = Keys.Back Then
            UcDadosFiscais1.txtCstCOFINSMultiplos.Text = ""
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rate-box enabling as the CST handler when the type changes: index 1 enables
    ''' only the percent box, index 2 enables only the value box, and any other index disables both.
    ''' </summary>
    Private Sub cbTipoCalculoCOFINSMultiplos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos_SelectedIndexChanged
        If UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = "1" Then
            UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Enabled = True
            UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Enabled = False
        ElseIf UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = "2" Then
            UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Enabled = True
        ElseIf UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = "0" Then
            UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Enabled = False
        Else
            UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Enabled = False
            UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Enabled = False
        End If
    End Sub

#End Region


End Class
