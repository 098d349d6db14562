' Looks up one customer and shows that customer's current-account entries, balance, credit limit
' and the total still allowed. Pressing Enter in the phone, code or external-code box runs
' FrmEnter, which checks the store and calls SelectRegistro. A single match fills the header
' fields, and FrmCarrega then binds the account listing to GridControl1 and sets the balance
' colors. Several matches open the customer search through FrmPesquisa, which loads the chosen
' customer by code through SelectRegistro. The store comes from cbLoja when that combo is visible
' and from UsarCLS.ConfigLoja otherwise, and each query method repeats this choice. A non-empty
' txtNomeCliente marks a loaded customer: the TextChanged handlers use it to clear stale data, and
' FrmEnter uses it to skip a second lookup.
Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Carrega os Identificadores "

    ''' <summary>
    ''' Closes the form when FrmLoad returns False, which happens when the store combo cannot be
    ''' filled or any setup step raises an exception.
    ''' </summary>
    Private Sub FRM_Controle_Pendura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() = False Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#Region " Carrega Form "

    ''' <summary>
    ''' Returns True only after every step has run. It starts the screen with all fields cleared,
    ''' both search dates set to today, the store combo shown or hidden by configuration, and focus
    ''' on the first box to type into.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Try
            FrmLoad = False
            FrmClear(True, True, True)
            txtDataBusca1.DateTime = CDate2(Now)
            txtDataBusca2.DateTime = CDate2(Now)
            ' The store combo and its label appear only when the configuration allows searching
            ' customers by store; otherwise every query uses UsarCLS.ConfigLoja.
            If Not UsarCLS.Config_Controle_Usar_Busca_Cliente_Loja Then
                cbLoja.Visible = False
                lblLoja.Visible = False
            Else
                cbLoja.Visible = True
                lblLoja.Visible = True
                ' Fills the combo with each distinct store found in Clientes; a failed fill
                ' returns False, so the form closes.
                If PreencheComboBox(cbLoja, "SELECT DISTINCT([Loja]) FROM [Clientes] ORDER BY [Loja]", "Loja", "Loja") = False Then Exit Function
                ' Preselects the configured store only when the list has entries.
                If cbLoja.Items.Count > 0 Then
                    cbLoja.Text = UsarCLS.ConfigLoja
                End If
            End If

            ' With the store combo visible, focus starts there. Otherwise the configured default
            ' search picks the box: 0 for code, 1 for external code, and any other value for
            ' phone.
            If cbLoja.Visible = True Then
                LimpaeFoco(cbLoja, False)
            Else
                Select Case UsarCLS.Config_Vendas_Busca_Padrao_Pedura
                    Case 0 : LimpaeFoco(txtCodigo, False)
                    Case 1 : LimpaeFoco(txtCodigoExterno, False)
                    Case Else : LimpaeFoco(txtTelefone, False)
                End Select
            End If

            FrmLoad = True

        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region " Limpa os Grids "

    ''' <summary>
    ''' Adds a row style to GridView2 that paints every row whose Saida value is below zero with a
    ''' vertical Tomato-to-IndianRed gradient.
    ''' </summary>
    Private Sub ConditionsAdjustment()
        Try
            Dim MyCondition As New DevExpress.XtraGrid.StyleFormatCondition()

            MyCondition = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Less, Me.GridView2.Columns("Saida"), 0, 0)
            MyCondition.Appearance.BackColor = System.Drawing.Color.Tomato
            MyCondition.Appearance.BackColor2 = System.Drawing.Color.IndianRed
            MyCondition.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            MyCondition.ApplyToRow = True
            Me.GridView2.FormatConditions.Add(MyCondition)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each flag says whether that search box is also cleared; the name, blocked flag, limit,
    ''' totals, both grids and balance colors are always reset. txtNomeCliente is emptied first, so
    ''' the TextChanged handlers fired by clearing the search boxes see no loaded customer and do
    ''' not call back into this method.
    ''' </summary>
    Private Sub FrmClear(ByVal Telefone As Boolean, ByVal Codigo As Boolean, ByVal Externo As Boolean)
        Try
            txtNomeCliente.Text = Nothing
            If Telefone Then txtTelefone.Text = Nothing
            If Codigo Then txtCodigo.Text = Nothing
            If Externo Then txtCodigoExterno.Text = Nothing
            chkBloqueado.Checked = False
            txtLimite.Text = FormataPreco(0)
            txtTotalPermitido.Text = FormataPreco(0)
            txtSaldoAtual.Text = "Saldo: " & UsarCLS.crtTextoFixo(FormataPreco(0), 10, 3)
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing
            ' Blue gradient used for a zero or positive balance; FrmCarrega switches to orange-red
            ' when the balance is negative.
            txtSaldoAtual.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
            txtSaldoAtual.GradientColor2 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Habilita/Desabilita Controles "

    ''' <summary>
    ''' Re-enables the search inputs. FrmEnter calls it in its Finally block, so they come back even
    ''' after a failed or aborted lookup.
    ''' </summary>
    Private Sub FrmHabilita()
        Try
            txtTelefone.Enabled = True
            txtCodigo.Enabled = True
            txtCodigoExterno.Enabled = True
            txtDataBusca1.Enabled = True
            txtDataBusca2.Enabled = True
            cbLoja.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Locks the search inputs while a lookup runs so their text cannot change mid-query.
    ''' </summary>
    Private Sub FrmDesabilita()
        Try
            txtTelefone.Enabled = False
            txtCodigo.Enabled = False
            txtCodigoExterno.Enabled = False
            txtDataBusca1.Enabled = False
            txtDataBusca2.Enabled = False
            cbLoja.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

#End Region

#End Region

#Region " Rotinas Principais de Movimentação "

#Region " Área de Avaliação das Rotinas "

    ''' <summary>
    ''' Re-enables the inputs and returns focus to the same box that was searched.
    ''' </summary>
    Private Sub ParaFoco(ByVal Criterio As String)
        Try
            FrmHabilita()
            FrmEvento()
            Select Case Criterio
                Case "Telefone" : LimpaeFoco(txtTelefone, False)
                Case "Código" : LimpaeFoco(txtCodigo, False)
                Case "Código Externo" : LimpaeFoco(txtCodigoExterno, False)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus around a cycle when the searched box was empty: code goes to phone, phone to
    ''' external code, and external code back to code.
    ''' </summary>
    Private Sub ParaFocoProximo(ByVal Criterio As String)
        Try
            FrmHabilita()
            FrmEvento()
            Select Case Criterio
                Case "Código" : LimpaeFoco(txtTelefone, False)
                Case "Telefone" : LimpaeFoco(txtCodigoExterno, False)
                Case "Código Externo" : LimpaeFoco(txtCodigo, False)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter starts a lookup by phone; the other two KeyDown handlers do the same for their own
    ''' box.
    ''' </summary>
    Private Sub txtTelefone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FrmEnter("Telefone", True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FrmEnter("Código", True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoExterno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoExterno.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FrmEnter("Código Externo", True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Chamada das Opções e Validações "

    ''' <summary>
    ''' Returns True only when one customer was found and loaded. When Valida is set and a customer
    ''' is already shown, Enter just keeps focus in the box instead of searching again.
    ''' </summary>
    Private Function FrmEnter(ByVal CampoBusca As String, ByVal Valida As Boolean) As Boolean
        Try
            FrmEnter = False
            If txtNomeCliente.Text <> Nothing And Valida Then ParaFoco(CampoBusca) : Exit Function
            ' CampoNumero carries the code and CampoTexto carries the phone or external code;
            ' whichever is unused stays Nothing.
            Dim CampoNumero As String
            Dim CampoTexto As String
            Select Case CampoBusca
                Case "Telefone"
                    If txtTelefone.Text = Nothing Then ParaFocoProximo(CampoBusca) : Exit Function
                    CampoNumero = Nothing
                    CampoTexto = txtTelefone.Text
                Case "Código"
                    If txtCodigo.Text = Nothing Then ParaFocoProximo(CampoBusca) : Exit Function
                    CampoNumero = txtCodigo.Text
                    CampoTexto = Nothing
                Case "Código Externo"
                    If txtCodigoExterno.Text = Nothing Then ParaFocoProximo(CampoBusca) : Exit Function
                    CampoNumero = Nothing
                    ' The external code goes through CDbl2 and is stored back as text, so it
                    ' reaches the query in numeric form.
                    CampoTexto = CDbl2(txtCodigoExterno.Text)
            End Select
            ' When the store combo is in use it must hold a number before any query runs; both
            ' checks return focus to the combo.
            If cbLoja.Visible And cbLoja.Text = "" Then
                MsgBox("Coloque o nº da loja do cliente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Function
            End If
            If cbLoja.Visible And Not IsNumeric(cbLoja.Text) Then
                MsgBox("Apenas números são aceitos no campo loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Function
            End If
            ' SelectRegistro runs with the inputs locked, and Finally re-enables them whatever the
            ' outcome.
            FrmDesabilita()
            FrmEvento()
            If SelectRegistro(CampoBusca, CampoNumero, CampoTexto, False) = False Then Exit Function
            ParaFoco(CampoBusca)
            FrmEnter = True
        Catch ex As Exception : MsgBox(ex.Message)
        Finally : FrmHabilita()
        End Try
    End Function

    ''' <summary>
    ''' Runs Seleciona_Cliente_Codigo with the search field name, the code, the text value and the
    ''' store. For example, a code search for 15 in store 2 passes "Código", 15, Nothing and 2. With
    ''' arzImpresso set, zero or several matches return False silently, with no message and no
    ''' search screen.
    ''' </summary>
    Private Function SelectRegistro(ByVal CampoBusca As String, ByVal CampoNumero As String, ByVal CampoTexto As String, ByVal arzImpresso As Boolean) As Boolean
        Try
            SelectRegistro = False
            Me.Cursor = Cursors.WaitCursor
            Dim Loja As String
            If cbLoja.Visible = False Then
                Loja = UsarCLS.ConfigLoja
            Else
                Loja = cbLoja.Text
            End If
            Dim strBusca As String = "Execute Seleciona_Cliente_Codigo "
            strBusca &= crtTexto(CampoBusca)
            strBusca &= "," & crtNumero(CampoNumero)
            strBusca &= "," & crtTexto(CampoTexto)
            strBusca &= "," & crtNumero(Loja)
            Dim dtsDados As DataSet = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strBusca, UsarCLS.TemWEB)
            If dtsDados.Tables(0).Rows.Count = 0 Then
                If arzImpresso Then Exit Function
                MsgBox("Cliente não cadastrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                ParaFoco(CampoBusca)
                Exit Function
            End If
            If dtsDados.Tables(0).Rows.Count > 1 Then
                If arzImpresso Then Exit Function
                ' Several matches open the search screen seeded with the phone text, whichever box
                ' was searched, and the lookup still counts as successful.
                FrmPesquisa(txtTelefone.Text)
                Return True
            End If
            ' Clearing before filling keeps the previous customer's values out of any column that
            ' comes back as DBNull.
            FrmClear(True, True, True)
            If Not IsDBNull(dtsDados.Tables(0).Rows(0).Item("Telefone")) Then txtTelefone.Text = Convert.ToString(dtsDados.Tables(0).Rows(0).Item("Telefone"))
            If Not IsDBNull(dtsDados.Tables(0).Rows(0).Item("Código Cliente")) Then txtCodigo.Text = Convert.ToString(dtsDados.Tables(0).Rows(0).Item("Código Cliente"))
            If Not IsDBNull(dtsDados.Tables(0).Rows(0).Item("Código Externo")) Then txtCodigoExterno.Text = Convert.ToString(dtsDados.Tables(0).Rows(0).Item("Código Externo"))
            ' The name is filled after the three search boxes, so their TextChanged handlers still
            ' see an empty name and do not wipe the values just written.
            If Not IsDBNull(dtsDados.Tables(0).Rows(0).Item("Nome Cliente")) Then txtNomeCliente.Text = Convert.ToString(dtsDados.Tables(0).Rows(0).Item("Nome Cliente"))
            ' The limit is shown with two decimals, and the blocked box is set from the text of
            ' "Não aceitar Pendura" passed through CBool.
            If Not IsDBNull(dtsDados.Tables(0).Rows(0).Item("Limite")) Then txtLimite.Text = FormatNumber(Convert.ToString(dtsDados.Tables(0).Rows(0).Item("Limite")), 2)
            If Not IsDBNull(dtsDados.Tables(0).Rows(0).Item("Não aceitar Pendura")) Then chkBloqueado.Checked = CBool(Convert.ToString(dtsDados.Tables(0).Rows(0).Item("Não aceitar Pendura")))
            ' The result follows FrmCarrega, so a customer that is found but whose account listing
            ' fails still returns False.
            If FrmCarrega() Then Return True
            Return False
        Catch ex As Exception : MsgBox(ex.Message)
        Finally : Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region " Carrega o Grade da Conta Corrente "

    ''' <summary>
    ''' Reloads the account listing only when EscolhaCliente returns True; otherwise focus goes back
    ''' to the code box.
    ''' </summary>
    Private Sub btCompleto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCompleto.Click
        Try
            If EscolhaCliente() Then
                FrmCarrega()
            Else
                LimpaeFoco(txtCodigo, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Binds the account listing for the customer in txtCodigo and the current store to
    ''' GridControl1, then sets the balance label, the total allowed and the balance colors. Returns
    ''' True once all of these are set; an exception leaves the result False.
    ''' </summary>
    Private Function FrmCarrega() As Boolean
        Try
            FrmCarrega = False
            Me.Cursor = Cursors.WaitCursor
            Dim Loja As String
            If cbLoja.Visible = False Then
                Loja = UsarCLS.ConfigLoja
            Else
                Loja = cbLoja.Text
            End If
            Dim strBusca As String
            strBusca = "Execute Conta_Corrente_Listagem_Cliente "
            strBusca &= crtNumero(txtCodigo.Text)
            strBusca &= "," & crtNumero(Loja)
            Dim dtsDados As New DataSet
            dtsDados = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strBusca, UsarCLS.TemWEB)
            ' The source is set to Nothing first so the grid drops the old table before binding
            ' the new one.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = dtsDados.Tables(0)
            ' The balance is read from UsarCLS.Retorno1 only when ContaCorrenteProcuraSaldo
            ' returns True; otherwise the label shows zero.
            If Not UsarCLS.ContaCorrenteProcuraSaldo(UsarCLS.ConexaoDados, txtCodigo.Text, Loja, False) Then
                txtSaldoAtual.Text = "Saldo: " & UsarCLS.crtTextoFixo(FormataPreco(0), 10, 3)
            Else
                txtSaldoAtual.Text = "Saldo: " & UsarCLS.crtTextoFixo(FormataPreco(FormataPreco(CDbl2(UsarCLS.Retorno1))), 10, 3)
            End If
            'Se não tiver limite calcula o tota permitido do cliente.
            If CDbl2(txtLimite.Text) = 0 Then
                txtTotalPermitido.Text = "Sem Limite"
            Else
                ' The total allowed is the balance plus the limit, with the balance read back from
                ' the label after removing "Saldo:". For example, a balance of -50 and a limit of
                ' 200 give 150.
                txtTotalPermitido.Text = FormataPreco(CDbl2(Replace(txtSaldoAtual.Text, "Saldo:", "")) + CDbl2(txtLimite.Text))
            End If
            ' Se o saldo do cliente for negativo muda a cor para vermelho.
            If CDbl2(Replace(txtSaldoAtual.Text, "Saldo:", "")) < 0 Then
                txtSaldoAtual.GradientColor1 = System.Drawing.Color.FromArgb(CType(244, Byte), CType(164, Byte), CType(45, Byte))
                txtSaldoAtual.GradientColor2 = System.Drawing.Color.FromArgb(CType(210, Byte), CType(64, Byte), CType(0, Byte))
                Return True
            Else
                ' A zero or positive balance restores the same blue that FrmClear uses, so a
                ' previous customer's negative color does not carry over.
                txtSaldoAtual.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
                txtSaldoAtual.GradientColor2 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
                Return True
            End If
        Catch ex As Exception : MsgBox(ex.Message)
        Finally : Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region " Rotina de Pesquisa "

    Private Sub PbMenuProcura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuProcura.Click
        Try
            FrmPesquisa("")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer search for the current store. When the user picks a customer, it reloads
    ''' that customer by code, using the store and number the search leaves in
    ''' UsarCLS.ClienteLojaCFG and UsarCLS.ClienteNumeroCFG. Returns False if the search is
    ''' cancelled or the reload fails.
    ''' </summary>
    Private Function FrmPesquisa(ByVal CampoBusca As String) As Boolean
        Try
            FrmPesquisa = False
            Dim Loja As String
            If cbLoja.Visible = False Then
                Loja = UsarCLS.ConfigLoja
            Else
                Loja = cbLoja.Text
            End If
            If TelaPesquisaCliente(CampoBusca, Loja, False, "", "") = False Then Exit Function
            ' Writing txtCodigo fires its TextChanged handler, which clears the other boxes when a
            ' customer was already shown.
            cbLoja.Text = UsarCLS.ClienteLojaCFG
            txtCodigo.Text = UsarCLS.ClienteNumeroCFG
            FrmEvento()
            ' The code search passes an empty string as the text value, where FrmEnter passes
            ' Nothing.
            If SelectRegistro("Código", txtCodigo.Text, "", False) Then
                Return True
            End If
            Return False
        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Function

#End Region

#End Region

#Region " Rotinas de Encerramento da Tela "

    Private Sub PwBtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape asks for confirmation before closing, and Delete calls FrmDelete.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then FrmClose() : e.Handled = False : Exit Sub
            If e.KeyCode = Keys.Delete Then FrmDelete() : e.Handled = False : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes only after the user answers Yes.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Textbox do TextChanged "

    ''' <summary>
    ''' Typing in a search box while a customer is shown clears everything except that box, so old
    ''' account data never sits beside a new search key; the next two handlers do the same for their
    ''' boxes.
    ''' </summary>
    Private Sub txtTelefone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefone.TextChanged
        Try
            If txtNomeCliente.Text <> Nothing Then FrmClear(False, True, True) : Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Try
            If txtNomeCliente.Text <> Nothing Then FrmClear(True, False, True) : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoExterno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoExterno.TextChanged
        Try
            If txtNomeCliente.Text <> Nothing Then FrmClear(True, True, False) : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Exibe os Dados do Cliente "

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            CarregaProduto()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Arrow and page keys move the focused row, so CarregaProduto runs on key release to match the
    ''' new row; a mouse click does the same through the Click handler.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaProduto() : e.Handled = False
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
