' Drives a customer current-account screen: the user finds a customer by phone, internal code or
' external code, plus a store number when that option is on. The form then fills in the customer's
' details, lists the account entries and shows the balance and the credit still available. Enter
' in a search field goes through FrmEnter to SelectRegistro, which runs the
' Seleciona_Cliente_Codigo procedure. A single match fills the fields and calls FrmCarrega, while
' several matches open the customer search screen through FrmPesquisa. The name box works as
' shared state: while it holds text, Enter only moves focus instead of searching, and editing the
' phone clears it. Every query takes the store from the combo when it is visible, otherwise from
' ClasseFuncoesGerais.ConfigLoja.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters
Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Controle de Cliente "

    ''' <summary>
    ''' Sets up the PAF menu and the skin before FrmLoad runs; if FrmLoad reports failure, the form
    ''' closes itself.
    ''' </summary>
    Private Sub FRM_Controle_Pendura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Config.MODO_SISTEMA = ModoSistema.Paf Then
            ' In PAF mode an extra menu is added to the bar, and its handle is kept in cboMenuPaf.
            cboMenuPaf = Me.menu.AddMenuPaf(Me.barMenu, Me.bmrMenu, 2, 1)
        End If

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try

            Me.WindowState = FormWindowState.Maximized
            ' FrmLoad catches its own errors and returns False, so any failure there ends with the
            ' form closing.
            If Not FrmLoad() Then Me.Close()

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Prepares the empty screen: clears all fields, sets both search dates to today, decides
    ''' whether the store combo is used, focuses the first search field and sets up the menu for the
    ''' terminal licence. Returns False when filling the store combo fails or when an exception is
    ''' caught and shown.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try


            Call FrmClear(True, True, True)
            txtDataBusca1.DateTime = CDate2(Now)
            txtDataBusca2.DateTime = CDate2(Now)


            ' When store search is off the combo is hidden, and every later query takes the store
            ' from ClasseFuncoesGerais.ConfigLoja instead of cbLoja.Text.
            If Not Config.Config_Controle_Usar_Busca_Cliente_Loja Then
                cbLoja.Visible = False
                lblLoja.Visible = False
            Else
                cbLoja.Visible = True
                lblLoja.Visible = True
                ' Lists each distinct store found in Clientes; the configured store is preselected
                ' only when at least one store exists.
                If Not PreencheComboBox(cbLoja, "SELECT DISTINCT([Loja]) FROM [Clientes] ORDER BY [Loja]", "Loja", "Loja") Then Return False
                If cbLoja.Items.Count > 0 Then cbLoja.Text = ClasseFuncoesGerais.ConfigLoja
            End If

            If cbLoja.Visible Then
                Call LimpaeFoco(cbLoja, False)
            Else
                ' Without the store combo, the default search setting picks the starting field: 0
                ' is the code, 1 is the external code, and any other value is the phone.
                Select Case Config.Config_Vendas_Busca_Padrao_Pedura
                    Case 0
                        Call LimpaeFoco(txtCodigo, False)
                    Case 1
                        Call LimpaeFoco(txtCodigoExterno, False)
                    Case Else
                        Call LimpaeFoco(txtTelefone, False)
                End Select
            End If

            ' Terminals where Licenca_Terminal_Lancamento is set get no menu, no print button, and
            ' locked credit and delete items; other terminals get all of them, with F2 bound to
            ' credits.
            If Not Licenca_Terminal_Lancamento Then
                menu.Visible = True
                btnMenuImprimir.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Call DesbloqueiaMenu(btnMenuCreditos, Shortcut.F2)
                Call DesbloqueiaMenu(btnMenuDeletarRegistro, Shortcut.None)
            Else
                btnMenuImprimir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                menu.Visible = False
                Call BloqueiaMenu(btnMenuCreditos)
                Call BloqueiaMenu(btnMenuDeletarRegistro)
            End If


            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Adds a style condition to GridView2 that paints the whole row in a red vertical gradient
    ''' whenever its Saida column is below zero.
    ''' </summary>
    Private Sub ConditionsAdjustment()

        Try
            Dim format_coditions As New DevExpress.XtraGrid.StyleFormatCondition

            format_coditions = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Less, GridView2.Columns("Saida"), 0, 0)

            format_coditions.Appearance.BackColor = Color.Tomato
            format_coditions.Appearance.BackColor2 = Color.IndianRed

            format_coditions.Appearance.GradientMode = Drawing2D.LinearGradientMode.Vertical
            format_coditions.ApplyToRow = True

            GridView2.FormatConditions.Add(format_coditions)

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Resets the customer panel; the three flags choose which search fields to clear, so a caller
    ''' can clear everything except the field the user is typing in. The name is always cleared,
    ''' which lets FrmEnter search again, and the balance goes back to zero in the blue colours used
    ''' for a non-negative balance.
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
            ' crtTextoFixo pads the formatted amount to a fixed width; FrmCarrega later strips
            ' "Saldo:" and parses this same text back into a number.
            txtSaldoAtual.Text = "Saldo: " & crtTextoFixo(FormataPreco(0), 10, 3)
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing

            txtSaldoAtual.Appearance.BackColor = Color.FromArgb(100, 149, 237)
            txtSaldoAtual.Appearance.BackColor2 = Color.FromArgb(67, 97, 161)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enables every search input, including the date range and the store combo; FrmEnter calls
    ''' this in its Finally block so the inputs come back even after an early exit or an error.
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
    ''' Locks the search inputs while a lookup runs, so the criteria cannot change in the middle of
    ''' a query.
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
    ''' <summary>
    ''' Re-enables the inputs and returns focus to the field of the given criterion; an unknown
    ''' criterion leaves focus where it is.
    ''' </summary>
    Private Sub ParaFoco(ByVal Criterio As String)
        Try

            Call FrmHabilita()
            Call FrmEvento()
            Select Case Criterio
                Case "Telefone"
                    Call LimpaeFoco(txtTelefone, False)
                Case "Código"
                    Call LimpaeFoco(txtCodigo, False)
                Case "Código Externo"
                    Call LimpaeFoco(txtCodigoExterno, False)
            End Select

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Moves focus around a fixed cycle when the current field is empty: code to phone, phone to
    ''' external code, external code back to code. For example, Enter on an empty code field lands
    ''' on the phone field.
    ''' </summary>
    Private Sub ParaFocoProximo(ByVal Criterio As String)
        Try


            Call FrmHabilita()
            Call FrmEvento()
            Select Case Criterio

                Case "Código"
                    Call LimpaeFoco(txtTelefone, False)
                Case "Telefone"
                    Call LimpaeFoco(txtCodigoExterno, False)
                Case "Código Externo"
                    Call LimpaeFoco(txtCodigo, False)

            End Select

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Enter starts a lookup by phone; other keys are left untouched.
    ''' </summary>
    Private Sub txtTelefone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                Call FrmEnter("Telefone", True)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter starts a lookup by internal code.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call FrmEnter("Código", True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter starts a lookup by external code.
    ''' </summary>
    Private Sub txtCodigoExterno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoExterno.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                Call FrmEnter("Código Externo", True)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handles Enter in a search field. When a customer is already shown and Valida is set, it only
    ''' refocuses the field, so pressing Enter again does not repeat the search. Otherwise it checks
    ''' the input and the store, locks the inputs and calls SelectRegistro; the Finally block
    ''' re-enables the inputs on every path, including the early exits.
    ''' </summary>
    Private Function FrmEnter(ByVal CampoBusca As String, ByVal Valida As Boolean) As Boolean

        FrmEnter = False


        Try

            If txtNomeCliente.Text <> Nothing And Valida Then
                Call ParaFoco(CampoBusca)
                Exit Function
            End If

            Dim BuscaNumero As String, BuscaTexto As String
            ' The phone is sent as the text argument and the code as the numeric one; the external
            ' code passes through CDbl2 and is then held as text.
            Select Case CampoBusca
                Case "Telefone"
                    If txtTelefone.Text = Nothing Then Call ParaFocoProximo(CampoBusca) : Exit Function
                    BuscaNumero = Nothing
                    BuscaTexto = txtTelefone.Text
                Case "Código"
                    If txtCodigo.Text = Nothing Then Call ParaFocoProximo(CampoBusca) : Exit Function
                    BuscaNumero = txtCodigo.Text
                    BuscaTexto = Nothing
                Case "Código Externo"
                    If txtCodigoExterno.Text = Nothing Then Call ParaFocoProximo(CampoBusca) : Exit Function
                    BuscaNumero = Nothing
                    BuscaTexto = CDbl2(txtCodigoExterno.Text)
            End Select


            ' With the combo shown, the store must be filled in and numeric, because it is sent to
            ' the procedure through crtNumero; each failure returns focus to the combo.
            If cbLoja.Visible And cbLoja.Text = "" Then
                MsgBox("Coloque o nº da loja do cliente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call LimpaeFoco(cbLoja, False)
                Exit Function
            End If

            If cbLoja.Visible And Not IsNumeric(cbLoja.Text) Then
                MsgBox("Apenas números são aceitos no campo loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call LimpaeFoco(cbLoja, False)
                Exit Function
            End If

            Call FrmDesabilita()
            Call FrmEvento()

            If Not SelectRegistro(CampoBusca, BuscaNumero, BuscaTexto, False) Then Return False

            Call ParaFoco(CampoBusca)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Call FrmHabilita()
        End Try

    End Function
    ''' <summary>
    ''' Looks up a customer through the Seleciona_Cliente_Codigo procedure, passing the criterion
    ''' name, the numeric value, the text value and the store. No match shows a message and returns
    ''' False; several matches open the search screen; one match fills the panel and loads the
    ''' account through FrmCarrega. With arzImpresso set, both no match and several matches return
    ''' False without any message or dialog.
    ''' </summary>
    Private Function SelectRegistro(ByVal CampoBusca As String, ByVal CampoNumero As String, ByVal CampoTexto As String, ByVal arzImpresso As Boolean) As Boolean
        SelectRegistro = False
        Try

            Cursor = Cursors.WaitCursor

            Dim loja As String
            If Not cbLoja.Visible Then
                loja = ClasseFuncoesGerais.ConfigLoja
            Else
                loja = cbLoja.Text
            End If

            Dim SelectSql As String
            SelectSql = "Execute Seleciona_Cliente_Codigo "
            SelectSql = SelectSql & crtTexto(CampoBusca)
            SelectSql = SelectSql & "," & crtNumero(CampoNumero)
            SelectSql = SelectSql & "," & crtTexto(CampoTexto)
            SelectSql = SelectSql & "," & crtNumero(loja)
            Dim ds As DataSet
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, SelectSql, Config.TemWEB, True)

            If ds.Tables(0).Rows.Count = 0 Then

                If arzImpresso Then Return False

                MsgBox("Cliente não cadastrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call ParaFoco(CampoBusca)
                Exit Function

            ElseIf ds.Tables(0).Rows.Count > 1 Then

                If arzImpresso Then Return False

                ' The search screen is seeded with the phone field's text whichever criterion was
                ' used.
                Call FrmPesquisa(txtTelefone.Text)
                Return True

            Else


                ' Clearing first empties the name, so setting the phone below does not trigger the
                ' clear in txtTelefone_TextChanged. The name is assigned only after phone, code
                ' and external code; if it were set earlier, the phone assignment would wipe the
                ' code fields.
                FrmClear(True, True, True)

                If Not IsDBNull(ds.Tables(0).Rows(0)("Telefone")) Then txtTelefone.Text = Convert.ToString(ds.Tables(0).Rows(0)("Telefone"))
                If Not IsDBNull(ds.Tables(0).Rows(0)("Código Cliente")) Then txtCodigo.Text = Convert.ToString(ds.Tables(0).Rows(0)("Código Cliente"))
                If Not IsDBNull(ds.Tables(0).Rows(0)("Código Externo")) Then txtCodigoExterno.Text = Convert.ToString(ds.Tables(0).Rows(0)("Código Externo"))
                If Not IsDBNull(ds.Tables(0).Rows(0)("Nome Cliente")) Then txtNomeCliente.Text = Convert.ToString(ds.Tables(0).Rows(0)("Nome Cliente"))
                If Not IsDBNull(ds.Tables(0).Rows(0)("Limite")) Then txtLimite.Text = FormatNumber(Convert.ToString(ds.Tables(0).Rows(0)("Limite")), 2)
                ' The flag column is converted to a string and then implicitly to Boolean for the
                ' check box.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Não aceitar Pendura")) Then chkBloqueado.Checked = Convert.ToString(ds.Tables(0).Rows(0)("Não aceitar Pendura"))

                If FrmCarrega() Then Return True
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Loads the account of the customer picked by EscolhaCliente; if nothing is picked, focus goes
    ''' back to the code field.
    ''' </summary>
    Private Sub btCompleto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCompleto.Click
        Try


            If Me.EscolhaCliente() Then
                Call FrmCarrega()
            Else
                Call LimpaeFoco(txtCodigo, False)
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the account grid for the code in txtCodigo and the current store, then works out the
    ''' balance and the credit still allowed. It relies on txtLimite already holding the customer's
    ''' limit, as set by SelectRegistro.
    ''' </summary>
    Private Function FrmCarrega() As Boolean
        FrmCarrega = False
        Try

            Cursor = Cursors.WaitCursor

            Dim loja As String
            If Not cbLoja.Visible Then
                loja = ClasseFuncoesGerais.ConfigLoja
            Else
                loja = cbLoja.Text
            End If

            Dim SelectSql As String
            SelectSql = "Execute Conta_Corrente_Listagem_Cliente "
            SelectSql = SelectSql & crtNumero(txtCodigo.Text)
            SelectSql = SelectSql & "," & crtNumero(loja)

            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, SelectSql, Config.TemWEB, True)

            GridControl1.DataSource = Nothing
            GridControl1.DataSource = ds.Tables(0)

            ' ContaCorrenteProcuraSaldo reports success and leaves the amount in ComCLS.Retorno1;
            ' when it fails, the balance is shown as zero.
            If Not ComCLS.ContaCorrenteProcuraSaldo(Config.ConexaoDados, txtCodigo.Text, loja, False) Then
                txtSaldoAtual.Text = "Saldo: " & crtTextoFixo(FormataPreco(0), 10, 3)
            Else
                txtSaldoAtual.Text = "Saldo: " & crtTextoFixo(FormataPreco(FormataPreco(CDbl2(ComCLS.Retorno1))), 10, 3)
            End If

            ' A limit of zero means no cap. Otherwise the allowed total is the balance read back
            ' from its text plus the limit: a balance of -50 and a limit of 200 give 150.
            If CDbl2(txtLimite.Text) = 0 Then
                txtTotalPermitido.Text = "Sem Limite"
            Else
                txtTotalPermitido.Text = FormataPreco(CDbl2(Replace(txtSaldoAtual.Text, "Saldo:", "")) + CDbl2(txtLimite.Text))
            End If


            ' A negative balance turns the box orange-red and returns early; otherwise the blue
            ' colours from FrmClear are set again, since a previous customer may have left the box
            ' orange.
            If CDbl2(Replace(txtSaldoAtual.Text, "Saldo:", "")) < 0 Then
                txtSaldoAtual.Appearance.BackColor = Color.FromArgb(244, 164, 45)
                txtSaldoAtual.Appearance.BackColor2 = Color.FromArgb(210, 64, 0)
                Return True
            End If


            txtSaldoAtual.Appearance.BackColor = Color.FromArgb(100, 149, 237)
            txtSaldoAtual.Appearance.BackColor2 = Color.FromArgb(67, 97, 161)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Opens the customer search with an empty seed.
    ''' </summary>
    Private Sub btnMenuProcura_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProcura.ItemClick
        Try

            Call FrmPesquisa("")

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Opens the customer search screen with the given seed and store. When that screen returns
    ''' success, Config.ClienteLojaCFG and Config.ClienteNumeroCFG are copied into the store combo
    ''' and the code field, and the customer is loaded by code through SelectRegistro.
    ''' </summary>
    Private Function FrmPesquisa(ByVal CampoBusca As String) As Boolean
        FrmPesquisa = False
        Try

            Dim loja As String
            If Not cbLoja.Visible Then
                loja = ClasseFuncoesGerais.ConfigLoja
            Else
                loja = cbLoja.Text
            End If


            If Not TelaPesquisaCliente(CampoBusca, loja, False, "", "") Then Return False
            cbLoja.Text = Config.ClienteLojaCFG
            txtCodigo.Text = Config.ClienteNumeroCFG
            Call FrmEvento()
            If SelectRegistro("Código", txtCodigo.Text, "", False) Then Return True
            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try

            Call FrmClose()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Form-level shortcuts: Escape asks before closing, Delete runs FrmDelete, and F3 opens an
    ''' unseeded customer search.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                Call FrmClose()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Delete Then
                Call FrmDelete()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F3 Then
                Call btnMenuProcura_ItemClick(sender, Nothing)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub FrmClose()
        Try

            ' Closes only after the user answers Yes.
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then Me.Close()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Typing a different phone while a customer is shown clears the loaded customer but keeps the
    ''' phone being typed; this also empties the name, so the next Enter searches again.
    ''' </summary>
    Private Sub txtTelefone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefone.TextChanged
        Try

            If txtNomeCliente.Text <> Nothing Then
                Call FrmClear(False, True, True)
            End If


        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
