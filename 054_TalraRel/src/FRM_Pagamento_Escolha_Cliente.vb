' A modal form that picks the customer for one payment operation, chosen by OperacaoFRM:
' "Assinada" (checked against balance and limit), "Cortesia", "Desconto" or "Fidelidade". The
' caller sets OperacaoFRM before showing the form. PageLoad then shapes the screen for that
' operation and prefills any customer already remembered in FuncoesDados.ModuloClienteCodigo. A
' search runs through ConfirmaPt and ClienteSelectFRM, which fill the on-screen fields; confirming
' runs through ClienteOk, which writes the result into shared state (ArrayFiado, InfosCortesia,
' ComCLS discount fields or ModuloClienteCodigo) and closes. The Closing handler cancels each
' close until CloseAllowFRM is set, so any path that closes must set it first.
Imports System.Math
Imports ClassesMisterChefNet
Public Class FRM_Pagamento_Escolha_Cliente
    ''' <summary>
    ''' Set by the caller before Load; PageLoad, ClienteSelectFRM, ClienteOk and CloseFRM branch on
    ''' it. Any string other than the four operation names skips the operation layout in PageLoad
    ''' and the Verifica* checks in ClienteOk, which then closes after only the database lookup.
    ''' </summary>
    Public OperacaoFRM As String
    ''' <summary>
    ''' Gate read by the Closing handler: while False, every close request is cancelled, including
    ''' the window's own close box. Each method that means to close sets it to True just before
    ''' calling Close.
    ''' </summary>
    Dim CloseAllowFRM As Boolean
    ''' <summary>
    ''' Target of the on-screen keyboard button: 0 for the store combo, 1 for the search box, held
    ''' here as text.
    ''' </summary>
    Dim ObjFoco As String
    ''' <summary>
    ''' Card number for the mode where the search box is read-only. The form's KeyPress handler
    ''' appends typed characters to it, and FidelidadeInput replaces it from an input box.
    ''' ConfirmaPt clears it when validation fails, and CleanTxtTela clears it too.
    ''' </summary>
    Dim tjCodigo As String
    ''' <summary>
    ''' Set on the first Paint, so the search box is focused once after the form is shown rather
    ''' than on every repaint.
    ''' </summary>
    Dim redenrizou As Boolean = False

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' PosicionaObjetos returns False only when setting the size or button visibility throws.
        If Not PosicionaObjetos() Then
            FuncoesDados.MontaMsgBox("Erro ao carregar Tela!", 2, Configuracoes.Config.paf_nome)
            Close()
            Exit Sub
        End If
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Registers the skin assembly before building the screen. A False from PageLoad means a step
    ''' failed, so the form sets CloseAllowFRM and closes itself; exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If Not PageLoad() Then
                CloseAllowFRM = True
                Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Prepares the screen in a fixed order: store combo, search mode, cleared fields, preselected
    ''' customer, operation layout, then keyboard target. Returns True only when every step
    ''' completes. A failed store list or any exception returns False, which makes Load close the
    ''' form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Pesquisa de Clientes"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            cboPesquisa.Height = 34
            ' The store combo is shown only when customer lookup by store is enabled. Everywhere
            ' else the code tests cboLoja.Visible and otherwise falls back to
            ' ClasseFuncoesGerais.ConfigLoja, so the combo's visibility also acts as the
            ' store-mode switch.
            If Not Configuracoes.Config.Config_Controle_Usar_Busca_Cliente_Loja Then
                cboLoja.Visible = False
                lblLoja.Visible = False
            Else
                lblLoja.Visible = True
                cboLoja.Visible = True

                ' Fills the combo with each distinct store number found in Clientes; a failure
                ' ends PageLoad with False.
                If Not FuncoesDados.PreencheComboBox(cboLoja, "SELECT DISTINCT(Loja) FROM [Clientes] ORDER BY [Loja]", "Loja", "Loja") Then
                    MsgBox("Erro ao carregar as lojas !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                ' The configured store is preselected only when the list has entries. With an
                ' empty list the combo text stays blank, and ConfirmaPt and ClienteOk will ask for
                ' a store.
                If cboLoja.Items.Count > 0 Then
                    cboLoja.Text = ClasseFuncoesGerais.ConfigLoja
                End If
            End If
            ' With Config_Geral_Galetos on and the Desconto operation, the search box becomes
            ' read-only and masked. Search-type choice and F7 search are disabled, and F10 card
            ' entry is enabled. Card characters are then gathered into tjCodigo by the form's
            ' KeyPress handler instead of the text box.
            If Configuracoes.Config.Config_Geral_Galetos And OperacaoFRM = "Desconto" Then 'GALETOS
                txtBusca.ReadOnly = True 'GALETOS
                Call DesbloqueiaMenu(btnMenuDigitaFidelidade, Shortcut.F10)
                cboPesquisa.SelectedIndex = 0 'GALETOS
                cboPesquisa.Enabled = False
                BloqueiaMenu(btnMenuProcura)
                TextoPwdEsconde(txtBusca, "*")
            Else
                DesbloqueiaMenu(btnMenuProcura, Shortcut.F7)
                BloqueiaMenu(btnMenuDigitaFidelidade)
                txtBusca.ReadOnly = False
                TextoPwdEsconde(txtBusca, FuncoesDados.VazioTxt)
                ' Maps the configured default search type 0, 1 or 2 straight to the combo index;
                ' any other value leaves the combo as designed. Changing the index fires
                ' SelectedIndexChanged, which clears txtBusca and sets its format and length.
                Select Case Configuracoes.Config.Config_Vendas_Busca_Padrao_Pedura
                    Case 0
                        cboPesquisa.SelectedIndex = 0
                    Case 1
                        cboPesquisa.SelectedIndex = 1
                    Case 2
                        cboPesquisa.SelectedIndex = 2
                End Select
            End If
            ' Clears customer fields left from a previous use; a failure here is ignored, so it
            ' never aborts loading.
            Try
                CleanTxtTela()
            Catch ez As Exception
            End Try
            ' A customer already chosen earlier (ModuloClienteCodigo non-zero) is prefilled.
            ' Without the store combo it is filled directly. With the combo, the remembered store
            ' must also be above zero. Example: code "125" with store "0" and the combo visible
            ' leaves the search empty.
            If FuncoesDados.CDbl2(FuncoesDados.ModuloClienteCodigo) <> 0 Then
                If Not cboLoja.Visible Then
                    ' The index is set before the text because an index change clears txtBusca;
                    ' the reverse order would erase the code.
                    cboPesquisa.SelectedIndex = 0
                    txtBusca.Text = FuncoesDados.ModuloClienteCodigo
                    ' Lets the pending text and combo change events run before PageLoad continues.
                    Application.DoEvents()
                Else
                    If FuncoesDados.CDbl2(FuncoesDados.ModuloClienteLoja) > 0 Then
                        cboPesquisa.SelectedIndex = 0
                        txtBusca.Text = FuncoesDados.ModuloClienteCodigo
                        cboLoja.Text = FuncoesDados.ModuloClienteLoja
                        Application.DoEvents()
                    End If
                End If
            End If
            ' Shows the operation's fields and footer. "Fidelidade" reuses the discount layout,
            ' which for that operation also calls ClienteResetTxt.
            Select Case OperacaoFRM
                Case "Assinada"
                    TelaPenduraFRM()
                Case "Cortesia"
                    TelaCortesiaFRM()
                Case "Desconto"
                    TelaDescontoFRM()
                Case "Fidelidade"
                    TelaDescontoFRM()
            End Select
            ' The keyboard button defaults to the search box when there is no store combo, and to
            ' the store combo when there is one.
            If Not cboLoja.Visible Then
                ObjFoco = 1
            Else
                ObjFoco = 0
            End If

            PageLoad = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Touch mode uses a taller form (352 rather than 276 pixels high) to fit the five touch
    ''' buttons; non-touch mode hides them. Both branches centre the form.
    ''' </summary>
    Private Function PosicionaObjetos() As Boolean
        PosicionaObjetos = False
        Try
            If FuncoesDados.ComCLS.UsandoTouch Then
                Me.Size = New Size(776, 352)
                btnDividirAssinadaTouch.Visible = True
                btnProcuraClienteTouch.Visible = True
                btnTecladoTouch.Visible = True
                btnOkTouch.Visible = True
                btnFimTouch.Visible = True
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                Me.Size = New Size(776, 276)
                btnDividirAssinadaTouch.Visible = False
                btnProcuraClienteTouch.Visible = False
                btnTecladoTouch.Visible = False
                btnOkTouch.Visible = False
                btnFimTouch.Visible = False
                Me.StartPosition = FormStartPosition.CenterScreen
            End If
            PosicionaObjetos = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Resets everything that describes a loaded customer, including tjCodigo. Other methods read
    ''' an empty lblCliente or txtNome as "no customer loaded". txtValorPendura is left untouched
    ''' because later checks and discounts use it as the amount.
    ''' </summary>
    Private Sub CleanTxtTela()
        Try
            tjCodigo = FuncoesDados.VazioTxt
            lblCliente.Text = FuncoesDados.VazioTxt
            lblTelefone.Text = FuncoesDados.VazioTxt
            txtNome.Text = FuncoesDados.VazioTxt
            txtLimitePendura.Text = FuncoesDados.VazioTxt
            txtSaldoAtual.Text = FuncoesDados.VazioTxt
            txtTotalPermitido.Text = FuncoesDados.VazioTxt
            chkNaoAceitarPendura.Checked = False
            chkFidelidade.Checked = False
            chkPrePago.Checked = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the limit, balance, allowed-total and amount fields, and empties the shared
    ''' ArrayFiado. DividirContaAssinada later tests ArrayFiado(1).Codigo to see whether a customer
    ''' was set, so this clearing must come first.
    ''' </summary>
    Private Sub TelaPenduraFRM()
        Try
            lblLimitePendura.Visible = True
            txtLimitePendura.Visible = True
            lbltSaldoAtual.Visible = True
            txtSaldoAtual.Visible = True
            lblTotalPermitido.Visible = True
            txtTotalPermitido.Visible = True
            lblValorPendura.Visible = True
            txtValorPendura.Visible = True
            FuncoesDados.FiadoArrayDeleta()
            lblRodape.Text = "F2 - Continua   |   F3 - Divide Assinada   |   F7 - Procura"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Relabels the balance fields as points and discount, empties InfosCortesia, and disables
    ''' account splitting, which is offered only for Assinada.
    ''' </summary>
    Private Sub TelaCortesiaFRM()
        Try
            lbltSaldoAtual.Text = "Pontos"
            lbltSaldoAtual.Visible = True
            txtSaldoAtual.Visible = True
            lblTotalPermitido.Text = "Desconto"
            lblTotalPermitido.Visible = True
            txtTotalPermitido.Visible = True
            FuncoesDados.CortesiaArrayDeleta()

            BloqueiaMenu(btnMenuDividirAssinada)
            btnDividirAssinadaTouch.Visible = False
            lblRodape.Text = "F2 - Continua   |   F7 - Procura"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same relabelling as the courtesy layout, then blanks the shared ComCLS discount
    ''' values so VerificaDesconto and VerificaFidelidade start from empty fields.
    ''' </summary>
    Private Sub TelaDescontoFRM()
        Try
            lbltSaldoAtual.Text = "Pontos"
            lbltSaldoAtual.Visible = True
            txtSaldoAtual.Visible = True
            lblTotalPermitido.Text = "Desconto"
            lblTotalPermitido.Visible = True
            txtTotalPermitido.Visible = True
            BloqueiaMenu(btnMenuDividirAssinada)
            btnDividirAssinadaTouch.Visible = False
            lblRodape.Text = "F2 - Continua   |   F7 - Procura"
            CleanDesconto()
            ' Fidelidade also resets the shared customer text here, the same call CloseFRM makes
            ' when that operation is cancelled.
            If OperacaoFRM = "Fidelidade" Then
                FuncoesDados.ClienteResetTxt()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the shared discount values in ComCLS through EmBranco before a new discount is worked
    ''' out.
    ''' </summary>
    Private Sub CleanDesconto()
        Try
            ComCLS.EmBranco(ComCLS.DescontoObtido)
            ComCLS.EmBranco(ComCLS.DescontoNormal)
            ComCLS.EmBranco(ComCLS.ExpliqueDesconto)
            ComCLS.EmBranco(ComCLS.ClienteDesconto)
            ComCLS.EmBranco(ComCLS.lojaClienteDesconto)
            ComCLS.EmBranco(ComCLS.ValidadorDesconto)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter drives a two-step flow. If a customer is shown (txtNome filled), it confirms with
    ''' ClienteOk. Otherwise it searches with ConfirmaPt and confirms at once only when
    ''' Config_Controle_Adicionar_Cliente_Assinada_com_Tecla_Enter is on, so with that setting off
    ''' the first Enter loads and a second Enter confirms. Left arrow in an empty box goes back to
    ''' the search-type combo.
    ''' </summary>
    Private Sub txtBusca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtBusca.ReadOnly Then
                    ' The box stays disabled while lookups and dialogs run; Finally re-enables it
                    ' on every path, including the Exit Sub returns.
                    txtBusca.Enabled = False
                    If txtNome.Text <> FuncoesDados.VazioTxt Then
                        ClienteOk()
                        e.Handled = False
                        Exit Sub
                    End If
                    If ConfirmaPt() Then
                        If Configuracoes.Config.Config_Controle_Adicionar_Cliente_Assinada_com_Tecla_Enter Then
                            ClienteOk()
                        End If
                    End If
                    e.Handled = False
                    Exit Sub
                End If
            ElseIf e.KeyCode = Keys.Left And Not txtBusca.ReadOnly Then
                If txtBusca.Text = FuncoesDados.VazioTxt Then
                    FuncoesDados.LimpaeFoco(cboPesquisa, False)
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            txtBusca.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Searches for the customer and fills the screen; returns True only when ClienteSelectFRM
    ''' succeeds on the normal path. In card mode it checks tjCodigo with GaletoTarjetaOk instead.
    ''' On success it puts the card in the search box and a marker text in txtNome, and that filled
    ''' txtNome is what makes the next Enter call ClienteOk.
    ''' </summary>
    Private Function ConfirmaPt() As Boolean
        ConfirmaPt = False
        Try
            If Configuracoes.Config.Config_Geral_Galetos And OperacaoFRM = "Desconto" Then 'GALETOS
                ' An empty card number is rejected before the validator is called.
                If tjCodigo = FuncoesDados.VazioTxt Then
                    MsgBox("Cartão fidelidade inválido !", MsgBoxStyle.Exclamation, "Fidelidade")
                    tjCodigo = FuncoesDados.VazioTxt
                    Exit Function
                End If
                If FuncoesDados.GaletoTarjetaOk(tjCodigo) Then
                    txtBusca.Text = tjCodigo
                    txtNome.Text = "CARTAO VALIDADO"
                Else
                    MsgBox("Cartão fidelidade não validado !", MsgBoxStyle.Exclamation, "Fidelidade")
                    tjCodigo = FuncoesDados.VazioTxt
                    Exit Function
                End If
            Else
                ' On the normal path a search needs text and, when the store combo is shown, a
                ' numeric store. Each failure shows a message, focuses the field and returns
                ' False.
                If txtBusca.Text = FuncoesDados.VazioTxt Then
                    MsgBox("Coloque algum texto para pesquisa !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtBusca, False)
                    Exit Function
                End If
                If cboLoja.Visible And cboLoja.Text = FuncoesDados.VazioTxt Then
                    MsgBox("Coloque o nº da loja do cliente !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(cboLoja, False)
                    Exit Function
                End If
                If cboLoja.Visible And Not IsNumeric(cboLoja.Text) Then
                    MsgBox("Apenas números serão aceitos no campo loja !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(cboLoja, False)
                    Exit Function
                End If
                Dim Codigo As String
                Dim CodigoExterno As String
                ' Index 0 sends the text as the numeric code. The other two search types send it
                ' as the text parameter. Example: index 2 with "99887766" gives an empty Codigo
                ' and CodigoExterno "99887766".
                If cboPesquisa.SelectedIndex = 0 Then 'Codigo
                    Codigo = txtBusca.Text
                    CodigoExterno = FuncoesDados.VazioTxt
                Else
                    Codigo = FuncoesDados.VazioTxt
                    CodigoExterno = txtBusca.Text
                End If

                ' A client not found offers to register a new client. ConfirmaPt then returns False
                ' either way.
                If ClienteSelectFRM(Codigo, CodigoExterno) Then
                    ConfirmaPt = True
                Else
                    ' ClienteSelectFRM can return False after it has already filled lblCliente, in
                    ' the pre-paid card checks. Testing lblCliente keeps the registration prompt
                    ' to the not-found case.
                    If lblCliente.Text = "" Then ClienteNovoInsert()
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the search dialog seeded with the given code and the current store, then reads the
    ''' choice from Configuracoes.Config.ClienteNumeroCFG and ClienteLojaCFG. An empty
    ''' ClienteNumeroCFG counts as cancelled and returns True with the screen unchanged. Otherwise
    ''' the chosen code is loaded as a code search through ClienteSelectFRM.
    ''' </summary>
    Private Function ClienteEncontraFRM(ByVal Codigo As String) As Boolean
        ClienteEncontraFRM = False
        Try
            Dim ProcuraCliente As New FRM_Pagamento_Pesquisa_Cliente
            ProcuraCliente.CodigoInicioArz = Codigo
            ProcuraCliente.ProcuraCartaoArz = False
            If Not cboLoja.Visible Then
                ProcuraCliente.LojaInicioArz = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                ProcuraCliente.ShowDialog()
            Else
                ProcuraCliente.LojaInicioArz = cboLoja.Text
                ProcuraCliente.ShowDialog()
            End If
            ProcuraCliente.Dispose()
            If Configuracoes.Config.ClienteNumeroCFG = "" Then
                ClienteEncontraFRM = True
                Exit Function
            End If
            ' A code search is forced because ClienteNumeroCFG holds a customer code. The index
            ' change clears txtBusca before the code is written.
            cboPesquisa.SelectedIndex = 0
            txtBusca.Text = Configuracoes.Config.ClienteNumeroCFG
            If Not cboLoja.Visible Then
                Application.DoEvents()
            Else
                Application.DoEvents()
                ' The chosen customer's store replaces the combo text. Its TextChanged handler
                ' clears the screen only if a customer was loaded, and ClienteSelectFRM refills it
                ' next.
                cboLoja.Text = Configuracoes.Config.ClienteLojaCFG
            End If

            If ClienteSelectFRM(txtBusca.Text, FuncoesDados.VazioTxt) Then
                ClienteEncontraFRM = True
                Exit Function
            End If

            ClienteEncontraFRM = False
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Clears the screen, then runs Seleciona_Cliente_Codigo. No rows returns False. More than one
    ''' row opens the search dialog on the current text, and exactly one row fills the fields. For
    ''' Assinada it then works out balance and allowed total; other operations show points and the
    ''' discount percentage from the row.
    ''' </summary>
    Private Function ClienteSelectFRM(ByVal Pesquisa_1 As String, ByVal Pesquisa_2 As String) As Boolean
        ClienteSelectFRM = False
        Try
            ' Clearing first means a failed or partial lookup never leaves an earlier customer's
            ' data on screen.
            Cleantxttela()

            Dim LojaCliente As String
            If Not cboLoja.Visible Then
                LojaCliente = ClasseFuncoesGerais.ConfigLoja
            Else
                LojaCliente = cboLoja.Text
            End If

            Dim SQL_Cliente As String
            ' Parameter order: search-type text, Pesquisa_1 as a number, Pesquisa_2 as text, then
            ' the store as a number.
            SQL_Cliente = "Execute Seleciona_Cliente_Codigo "
            SQL_Cliente &= FuncoesDados.Formata_Texto_Dados(cboPesquisa.Text)
            SQL_Cliente &= "," & FuncoesDados.Formata_Numerico_Dados(Pesquisa_1)
            SQL_Cliente &= "," & FuncoesDados.Formata_Texto_Dados(Pesquisa_2)
            SQL_Cliente &= "," & FuncoesDados.Formata_Numerico_Dados(LojaCliente)
            Dim ds As DataSet = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, SQL_Cliente, False, True)

            If ds.Tables(0).Rows.Count = 0 Then
                Exit Function
            Else
                ' Several matches, for instance customers sharing a phone number, go to the search
                ' dialog, which reloads through this method when the user picks one.
                If ds.Tables(0).Rows.Count <> 1 Then
                    ClienteEncontraFRM(txtBusca.Text)
                Else
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("Código Cliente")) Then
                        lblCliente.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Código Cliente"))
                    End If
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("Telefone")) Then
                        lblTelefone.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Telefone"))
                    End If
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("Nome Cliente")) Then
                        txtNome.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Nome Cliente"))
                    End If
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("Não aceitar Pendura")) Then
                        ' The flag columns become text and are assigned to Checked through VB's
                        ' string-to-Boolean conversion.
                        chkNaoAceitarPendura.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Não aceitar Pendura"))
                    End If
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("Limite")) Then
                        ' The limit is shown with two decimal places; a NULL leaves the field as
                        ' CleanTxtTela left it.
                        txtLimitePendura.Text = FormatNumber(Convert.ToString(ds.Tables(0).Rows(0).Item("Limite")), 2)
                    End If
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("Fidelidade")) Then
                        chkFidelidade.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Fidelidade"))
                    End If
                    ' For Assinada the allowed total depends on the pre-paid setting. Without it,
                    ' the balance comes from ContaCorrenteProcuraSaldo, or 0 when that lookup
                    ' fails. The allowed total is balance plus limit when the limit is above zero.
                    ' Example: balance 20.00 and limit 100.00 give 120.00.
                    If OperacaoFRM = "Assinada" Then
                        If Configuracoes.Config.Config_Cartao_Pre_Pago Then
                            SQL_Cliente = "SELECT "
                            SQL_Cliente &= "	[Cartão],"
                            SQL_Cliente &= "	[Pre Pago] "
                            SQL_Cliente &= "FROM "
                            SQL_Cliente &= "	[Cartoes Gerados] "
                            SQL_Cliente &= "WHERE "
                            SQL_Cliente &= "	[Código Cliente] = " & FuncoesDados.Formata_Numerico_Dados(lblCliente.Text) & " AND [Loja Cliente] = " & FuncoesDados.Formata_Numerico_Dados(LojaCliente)
                            ' Reads the customer's generated card and its pre-paid flag into
                            ' ComCLS.Retorno1 and Retorno2. A failed lookup makes the whole select
                            ' return False.
                            If Not FuncoesDados.ComCLS.ProcuraCampoBD("Cartão", "Pre Pago", Configuracoes.Config.ConexaoDados, SQL_Cliente, False) Then
                                ClienteSelectFRM = False
                                Exit Function
                            Else
                                ' A pre-paid card: ConsultaSaldoDisponivel checks the current
                                ' amount. The value it leaves in ComCLS.MENSAGEM_ERRO is shown by
                                ' ValorLimitePermitido as both balance and allowed total, with the
                                ' limit set to zero. A rejected check returns False.
                                If FuncoesDados.ComCLS.Retorno1 <> "" Then
                                    If FuncoesDados.CBool2(FuncoesDados.ComCLS.Retorno2) Then
                                        If FuncoesDados.ComCLS.ConsultaSaldoDisponivel(FuncoesDados.ComCLS.Retorno1, txtValorPendura.Text, lblCliente.Text, LojaCliente, False, False, True, Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Configuracoes.Config.Config_Vendas_Valor_Servico, Configuracoes.Config.Config_Vendas_Cobrar_Servico) Then
                                            ValorLimitePermitido(FuncoesDados.ComCLS.MENSAGEM_ERRO)
                                        Else
                                            ClienteSelectFRM = False
                                            Exit Function
                                        End If
                                    Else
                                        ' A card that is not pre-paid follows the
                                        ' balance-plus-limit rule. Without a positive limit, the
                                        ' allowed total equals the balance rather than "Sem
                                        ' Limite". VerificaPendura compares the amount with this
                                        ' total whenever the pre-paid setting is on.
                                        If Not FuncoesDados.ComCLS.ContaCorrenteProcuraSaldo(Configuracoes.Config.ConexaoDados, lblCliente.Text, LojaCliente, False) Then
                                            txtSaldoAtual.Text = FuncoesDados.FormataPreco(0)
                                        Else
                                            txtSaldoAtual.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(FuncoesDados.ComCLS.Retorno1))
                                        End If
                                        If FuncoesDados.CDbl2(txtLimitePendura.Text) > 0 Then
                                            txtTotalPermitido.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtSaldoAtual.Text) + FuncoesDados.CDbl2(txtLimitePendura.Text))
                                        Else
                                            txtTotalPermitido.Text = FuncoesDados.FormataPreco(txtSaldoAtual.Text)
                                        End If
                                    End If
                                Else
                                    ' No generated card for this customer: handled the same way as
                                    ' a card that is not pre-paid.
                                    If Not FuncoesDados.ComCLS.ContaCorrenteProcuraSaldo(Configuracoes.Config.ConexaoDados, lblCliente.Text, LojaCliente, False) Then
                                        txtSaldoAtual.Text = FuncoesDados.FormataPreco(0)
                                    Else
                                        txtSaldoAtual.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(FuncoesDados.ComCLS.Retorno1))
                                    End If
                                    If FuncoesDados.CDbl2(txtLimitePendura.Text) > 0 Then
                                        txtTotalPermitido.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtSaldoAtual.Text) + FuncoesDados.CDbl2(txtLimitePendura.Text))
                                    Else
                                        txtTotalPermitido.Text = FuncoesDados.FormataPreco(txtSaldoAtual.Text)
                                    End If
                                End If
                            End If
                        Else
                            If Not FuncoesDados.ComCLS.ContaCorrenteProcuraSaldo(Configuracoes.Config.ConexaoDados, lblCliente.Text, LojaCliente, False) Then
                                txtSaldoAtual.Text = FuncoesDados.FormataPreco(0)
                            Else
                                txtSaldoAtual.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(FuncoesDados.ComCLS.Retorno1))
                            End If
                            If FuncoesDados.CDbl2(txtLimitePendura.Text) > 0 Then
                                txtTotalPermitido.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtSaldoAtual.Text) + FuncoesDados.CDbl2(txtLimitePendura.Text))
                            Else
                                ' Without the pre-paid setting a zero limit means no cap.
                                ' VerificaPendura then skips the limit check, because it tests
                                ' txtLimitePendura > 0 first.
                                txtTotalPermitido.Text = "Sem Limite"
                            End If
                        End If
                    Else
                        ' Other operations show points and the discount percentage.
                        ' VerificaDesconto and VerificaFidelidade later read txtTotalPermitido as
                        ' that percentage.
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item("Pontos")) Then
                            txtSaldoAtual.Text = FormatNumber(Convert.ToString(ds.Tables(0).Rows(0).Item("Pontos")), 2)
                        End If
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item("Desconto")) Then
                            txtTotalPermitido.Text = FormatNumber(Convert.ToString(ds.Tables(0).Rows(0).Item("Desconto")), 2)
                        End If
                    End If
                End If
            End If
            ' Reached both after the one-row fill and after handing several rows to the search
            ' dialog.
            ClienteSelectFRM = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Asks whether to register the missing customer, with No as the default button; MsgBox returns
    ''' 6 for Yes and 7 for No. No clears the screen and refocuses the search. Yes opens
    ''' TelaClientesEntrega, passing the typed phone when searching by phone; otherwise it takes the
    ''' new code from ComCLS.NewRegistroCadastrado. After a successful registration it replays
    ''' Enter, so the customer loads through the normal Enter path.
    ''' </summary>
    Private Sub ClienteNovoInsert()
        Try
            Dim Resultado As String
            Resultado = MsgBox("Cliente não cadastrado, cadastrar ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, Configuracoes.Config.paf_nome)
            Dim AbreCadastro As Boolean = False
            If Resultado = 7 Then
                Cleantxttela()
                FuncoesDados.LimpaeFoco(txtBusca, False)
                Exit Sub
            ElseIf Resultado = 6 Then
                If lblBusca.Text = "Telefone" Then
                    AbreCadastro = FuncoesDados.TelaClientesEntrega(txtBusca.Text, "", False, FuncoesDados.VazioTxt, False, False)
                    FuncoesDados.LimpaeFoco(txtBusca, False)
                Else
                    AbreCadastro = FuncoesDados.TelaClientesEntrega(FuncoesDados.VazioTxt, "", False, FuncoesDados.VazioTxt, False, False)
                    ' Code search is selected before the new code is written, because the index
                    ' change would erase it.
                    cboPesquisa.SelectedIndex = 0
                    txtBusca.Text = FuncoesDados.ComCLS.NewRegistroCadastrado
                    FuncoesDados.LimpaeFoco(txtBusca, False)
                End If
                If AbreCadastro Then
                    ' Replays Enter through the search box handler. sender is Nothing, which that
                    ' handler never reads.
                    txtBusca_KeyDown(Nothing, New KeyEventArgs(Keys.Enter))
                End If
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Handles both combos: Enter becomes Tab, so the operator moves to the next field, and is
    ''' marked handled so the combo itself ignores it.
    ''' </summary>
    Private Sub cboPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboPesquisa.KeyPress, cboLoja.KeyPress
        Try
            If e.KeyChar = Chr(13) Then 'Tecla Enter
                SendKeys.Send("{Tab}")
                e.Handled = True
                Application.DoEvents()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Final confirmation. In card mode it only fills the discount values through GaletoDescontoOk.
    ''' Otherwise it rechecks the store, confirms the shown code through
    ''' Clientes_Filtra_Grade_Codigo and runs the operation's Verifica* method. Any failure returns
    ''' False and keeps the form open; success closes it, so the Verifica* methods are where shared
    ''' state is written.
    ''' </summary>
    Private Function ClienteOk() As Boolean
        ClienteOk = False
        Try
            If Configuracoes.Config.Config_Geral_Galetos And OperacaoFRM = "Desconto" Then 'GALETOS
                If Not GaletoDescontoOk() Then
                    ClienteOk = False
                    Exit Function
                End If
            Else
                If cboLoja.Visible And cboLoja.Text = FuncoesDados.VazioTxt Then
                    MsgBox("Coloque o nº da loja do cliente !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(cboLoja, False)
                    Exit Function
                End If
                If cboLoja.Visible And Not IsNumeric(cboLoja.Text) Then
                    MsgBox("Apenas números serão aceitos no campo loja !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(cboLoja, False)
                    Exit Function
                End If
                Dim SQL_CodigoCliente As String = "Execute Clientes_Filtra_Grade_Codigo "
                SQL_CodigoCliente &= FuncoesDados.Formata_Texto_Dados("Código Cliente")
                SQL_CodigoCliente &= "," & FuncoesDados.Formata_Numerico_Dados(lblCliente.Text)
                If cboLoja.Visible Then
                    SQL_CodigoCliente &= "," & FuncoesDados.Formata_Numerico_Dados(cboLoja.Text)
                Else
                    SQL_CodigoCliente &= "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
                End If
                SQL_CodigoCliente &= "," & Configuracoes.Config.ConfigUsuarioCodigo
                ' When the procedure finds no match for the shown code, the new-customer prompt is
                ' offered instead of confirming.
                If Not FuncoesDados.ComCLS.ProcuraCampos1("Código Cliente", Configuracoes.Config.ConexaoDados, SQL_CodigoCliente, False) Then
                    ClienteNovoInsert()
                    Exit Function
                End If
                Select Case OperacaoFRM
                    Case "Assinada"
                        If VerificaPendura() Then
                            ClienteOk = True
                        Else
                            ClienteOk = False
                            Exit Function
                        End If
                    Case "Cortesia"
                        If VerificaCortesia() Then
                            ClienteOk = True
                        Else
                            ClienteOk = False
                            Exit Function
                        End If
                    Case "Desconto"
                        If VerificaDesconto() Then
                            ClienteOk = True
                        Else
                            ClienteOk = False
                            Exit Function
                        End If
                    Case "Fidelidade"
                        If Not VerificaFidelidade() Then
                            ClienteOk = False
                            Exit Function
                        End If
                End Select
            End If
            ' CloseAllowFRM is set before Close so the Closing handler lets the form go.
            ClienteOk = True
            CloseAllowFRM = True
            Close()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Discount = amount × the Caixa/Desconto INI value ÷ 100; amount 80.00 with a value of 10
    ''' gives 8.00. The customer and store are cut from the search text by its length. Every length
    ''' branch returns True; only an exception leaves False.
    ''' </summary>
    Private Function GaletoDescontoOk() As Boolean
        GaletoDescontoOk = False

        Try
            Dim PercentualDesconto As Double = FuncoesDados.CDbl2(ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("Caixa", "Desconto", 5, "C:\ms\misterchefnet\misterchefnet.ini")) / 100
            ComCLS.DescontoNormal = FuncoesDados.CDbl2(txtValorPendura.Text) * PercentualDesconto
            ComCLS.ExpliqueDesconto = "DESCONTO CLIENTE FIDELIDADE"
            ' Eight characters keep the whole text, with the store at positions 6–7 ("12345678"
            ' gives "67"). Ten characters drop dots and dashes, with the store at positions 7–8
            ' ("1234567890" gives "78"). Any other length takes up to 10 characters from position
            ' 2 and uses the configured store.
            If Len(txtBusca.Text) = 8 Then
                ComCLS.ClienteDesconto = txtBusca.Text
                ComCLS.lojaClienteDesconto = Mid(txtBusca.Text, 6, 2)
                GaletoDescontoOk = True
            ElseIf Len(txtBusca.Text) = 10 Then
                ComCLS.ClienteDesconto = Replace(Replace(txtBusca.Text, ".", ""), "-", "")
                ComCLS.lojaClienteDesconto = Mid(txtBusca.Text, 7, 2)
                GaletoDescontoOk = True
            Else
                ComCLS.ClienteDesconto = Mid(txtBusca.Text, 2, 10)
                ComCLS.lojaClienteDesconto = ClasseFuncoesGerais.ConfigLoja
                GaletoDescontoOk = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Checks that the charge is allowed, then stores the customer in ArrayFiado(1) for the caller.
    ''' With the pre-paid setting the amount may never exceed txtTotalPermitido. Without it the cap
    ''' applies only when a positive limit exists. Example: limit 100, balance 20, total 120 and
    ''' amount 130 is refused.
    ''' </summary>
    Private Function VerificaPendura() As Boolean
        VerificaPendura = False
        Try
            If Configuracoes.Config.Config_Cartao_Pre_Pago Then
                If FuncoesDados.CDbl2(txtValorPendura.Text) > FuncoesDados.CDbl2(txtTotalPermitido.Text) Then
                    MsgBox("Saldo disponível de apenas R$ " & txtTotalPermitido.Text, MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            Else
                If FuncoesDados.CDbl2(txtLimitePendura.Text) > 0 Then
                    If FuncoesDados.CDbl2(txtValorPendura.Text) > FuncoesDados.CDbl2(txtTotalPermitido.Text) Then
                        MsgBox("Limite disponível de apenas R$ " & txtTotalPermitido.Text, MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If
            ' A positive credit smaller than the amount needs consent to post the difference as
            ' debit, with No as the default button. Balance 50 and amount 70 asks; a balance of 0
            ' or below never asks.
            If FuncoesDados.CDbl2(txtSaldoAtual.Text) > 0 Then
                If FuncoesDados.CDbl2(txtSaldoAtual.Text) - FuncoesDados.CDbl2(txtValorPendura.Text) < 0 Then
                    If MsgBox("Valor da conta ultrapassa crédito de cliente, deseja continuar e lançar a diferença como débito ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                        VerificaPendura = False
                        Exit Function
                    End If
                End If
            End If
            ' A blocked customer proceeds only after a Yes, the password screen, and a successful
            ' Clientes_Bloqueia_Pendura call that stores False for this customer and store. Any
            ' refusal or failed update returns False.
            If chkNaoAceitarPendura.Checked Then
                If MsgBox("Cliente bloqueado, deseja desbloquear ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    VerificaPendura = False
                    Exit Function
                End If
                If Not FuncoesDados.TelaPassword(False, "DESBLOQUEAR CONTA ASSINADA", "Visualizar", True) Then
                    VerificaPendura = False
                    Exit Function
                End If

                Dim SQL_Desbloq As String = "Execute Clientes_Bloqueia_Pendura "
                SQL_Desbloq &= FuncoesDados.Formata_Numerico_Dados(lblCliente.Text)
                SQL_Desbloq &= "," & FuncoesDados.Formata_Booelano_Dados(False)
                If Not cboLoja.Visible Then
                    SQL_Desbloq &= "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
                Else
                    SQL_Desbloq &= "," & FuncoesDados.Formata_Numerico_Dados(cboLoja.Text)
                End If

                If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, SQL_Desbloq, False) Then
                    chkNaoAceitarPendura.Checked = False
                Else
                    VerificaPendura = False
                    Exit Function
                End If
            End If

            ' Only slot 1 of the shared ArrayFiado is written, and DividirContaAssinada tests the
            ' same slot. Values are copied as on-screen text.
            FuncoesDados.ArrayFiado(1).Codigo = lblCliente.Text
            FuncoesDados.ArrayFiado(1).Telefone = lblTelefone.Text
            FuncoesDados.ArrayFiado(1).Cliente = txtNome.Text
            FuncoesDados.ArrayFiado(1).Saldo = txtSaldoAtual.Text
            FuncoesDados.ArrayFiado(1).Preco = txtValorPendura.Text
            If Not cboLoja.Visible Then
                FuncoesDados.ArrayFiado(1).Loja = ClasseFuncoesGerais.ConfigLoja
            Else
                FuncoesDados.ArrayFiado(1).Loja = cboLoja.Text
            End If
            ' The sale's remembered customer is set only when none was set before, so a later
            ' PageLoad prefills this one.
            If FuncoesDados.ModuloClienteCodigo = "" Then
                FuncoesDados.ModuloClienteCodigo = lblCliente.Text
                If cboLoja.Visible Then
                    FuncoesDados.ModuloClienteLoja = cboLoja.Text
                Else
                    FuncoesDados.ModuloClienteLoja = ClasseFuncoesGerais.ConfigLoja
                End If
            End If
            VerificaPendura = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Copies the shown customer's code, phone, name and store into slot 1 of InfosCortesia. There
    ''' is no further check, so it fails only on an exception.
    ''' </summary>
    Private Function VerificaCortesia() As Boolean
        VerificaCortesia = False
        Try
            FuncoesDados.InfosCortesia(1).CortesiaCod = lblCliente.Text
            FuncoesDados.InfosCortesia(1).CortesiaTel = lblTelefone.Text
            FuncoesDados.InfosCortesia(1).CortesiaNome = txtNome.Text

            If cboLoja.Visible Then
                FuncoesDados.InfosCortesia(1).CortesiaLjCliente = cboLoja.Text
            Else
                FuncoesDados.InfosCortesia(1).CortesiaLjCliente = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
            End If
            VerificaCortesia = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Discount = amount × txtTotalPermitido ÷ 100; for example 200.00 at 15 gives 30.00. The
    ''' result is stored in ComCLS with the customer and store.
    ''' </summary>
    Private Function VerificaDesconto() As Boolean
        VerificaDesconto = False
        Try
            ComCLS.DescontoNormal = FuncoesDados.CDbl2(txtValorPendura.Text) * (FuncoesDados.CDbl2(txtTotalPermitido.Text) / 100)
            ComCLS.ExpliqueDesconto = "DESCONTO CLIENTE FIDELIDADE"
            ComCLS.ClienteDesconto = lblCliente.Text
            If cboLoja.Visible Then
                ComCLS.lojaClienteDesconto = cboLoja.Text
            Else
                ComCLS.lojaClienteDesconto = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
            End If
            VerificaDesconto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The discount is written only for customers flagged for loyalty, using the same amount ×
    ''' percentage ÷ 100 rule plus the operator name. The customer is remembered in
    ''' ModuloClienteCodigo and ModuloClienteLoja either way, replacing any earlier choice, unlike
    ''' VerificaPendura.
    ''' </summary>
    Private Function VerificaFidelidade() As Boolean
        VerificaFidelidade = False
        Try
            If chkFidelidade.Checked Then
                ComCLS.DescontoNormal = FuncoesDados.CDbl2(txtValorPendura.Text) * (FuncoesDados.CDbl2(txtTotalPermitido.Text) / 100)
                ComCLS.ExpliqueDesconto = "DESCONTO CONTROLE FIDELIDADE"
                ComCLS.ClienteDesconto = lblCliente.Text
                ComCLS.OperadorDesconto = Configuracoes.Config.ConfigUsuarioNome
                If Not cboLoja.Visible Then
                    ComCLS.lojaClienteDesconto = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                Else
                    ComCLS.lojaClienteDesconto = cboLoja.Text
                End If
            End If

            FuncoesDados.ModuloClienteCodigo = lblCliente.Text
            If Not cboLoja.Visible Then
                FuncoesDados.ModuloClienteLoja = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
            Else
                FuncoesDados.ModuloClienteLoja = cboLoja.Text
            End If

            VerificaFidelidade = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Escape cancels through CloseFRM, which undoes the operation's shared state before closing.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Cancel path: clears the shared state each operation would have filled, then allows and
    ''' performs the close. Assinada empties ArrayFiado, Cortesia empties InfosCortesia, Desconto
    ''' resets DescontoObtido and DescontoNormal, and Fidelidade resets the customer text.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            Select Case OperacaoFRM
                Case "Assinada"
                    FuncoesDados.FiadoArrayDeleta()
                Case "Cortesia"
                    FuncoesDados.CortesiaArrayDeleta()
                Case "Desconto"
                    ComCLS.DescontoObtido = Nothing
                    ComCLS.DescontoNormal = Nothing
                Case "Fidelidade"
                    Call FuncoesDados.ClienteResetTxt()
            End Select
            CloseAllowFRM = True
            Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Editing the search key invalidates a loaded customer. Once lblCliente is filled, any change
    ''' clears the screen, including txtNome, so the next Enter searches again instead of confirming
    ''' the old customer.
    ''' </summary>
    Private Sub txtBusca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca.TextChanged
        Try
            If Not lblCliente.Text = "" Then
                Cleantxttela()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The paths that set CloseAllowFRM are a failed PageLoad, ClienteOk, CloseFRM (Escape and both
    ''' Fim buttons) and DividirContaAssinada.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If CloseAllowFRM Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Asks how many customers share the charge (default "2"), then opens FRM_Divide_Assinada with
    ''' that count and the amount. A filled ArrayFiado(1).Codigo afterwards counts as success and
    ''' closes this form. An empty slot 1 means the split was abandoned, and the form stays open.
    ''' </summary>
    Private Function DividirContaAssinada() As Boolean
        DividirContaAssinada = False
        Try
            If Not FuncoesDados.TelaInputBoxPadraoTouch("Quantos clientes ?", "Clientes", "2", 12) Then
                DividirContaAssinada = False
                Exit Function
            End If
            Dim RachaFRM As New FRM_Divide_Assinada
            RachaFRM.QtdeClientes = FuncoesDados.RespostaInputBoxTouch
            RachaFRM.txtValorAssinada.Text = txtValorPendura.Text
            RachaFRM.ShowDialog()
            RachaFRM.Dispose()
            If FuncoesDados.ArrayFiado(1).Codigo <> "" Then
                DividirContaAssinada = True
            Else
                DividirContaAssinada = False
                Exit Function
            End If


            CloseAllowFRM = True
            Close()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub cboPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Right Then
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnDividirAssinadaTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDividirAssinadaTouch.Click
        Try
            DividirContaAssinada()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Touch search button: opens the search dialog with no starting code.
    ''' </summary>
    Private Sub btnProcuraClienteTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcuraClienteTouch.Click
        Try
            ClienteEncontraFRM("")
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Confirms only when a customer is shown; unlike Enter, it never starts a search.
    ''' </summary>
    Private Sub btnOkTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkTouch.Click
        Try
            If txtNome.Text <> FuncoesDados.VazioTxt Then
                ClienteOk()
            End If
        Catch ez As Exception
        End Try
    End Sub
    Private Sub btnFimTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFimTouch.Click
        Try
            CloseFRM()
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Marks the search box as the keyboard target. In touch mode with the virtual-keyboard setting
    ''' on, tapping the box opens the QWERTY keyboard at once and searches with what was typed. The
    ''' keyboard button is disabled meanwhile and re-enabled in Finally.
    ''' </summary>
    Private Sub txtBusca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBusca.Click
        Try
            ObjFoco = 1
            btnTecladoTouch.Enabled = False
            If ComCLS.UsandoTouch And Configuracoes.Config.Config_Controle_Teclado_Virtual_Para_Buscar_Cliente_Assinada Then
                If TecladoQwerty(txtBusca) Then
                    ConfirmaPt()
                End If
            End If
        Catch ez As Exception
        Finally
            btnTecladoTouch.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Marks the store combo as the target for the keyboard button.
    ''' </summary>
    Private Sub cboLoja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLoja.Click
        Try
            ObjFoco = 0
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills whichever field was last tapped. A store comes through TelaTecladoInputPadrao, after
    ''' which focus moves to the search box. Search text comes through the QWERTY keyboard and is
    ''' followed by a search.
    ''' </summary>
    Private Sub btnTecladoTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTecladoTouch.Click
        Try
            Select Case ObjFoco
                Case 0 'Loja
                    If Teclado(cboLoja, "Loja") Then
                        FuncoesDados.LimpaeFoco(txtBusca, False)
                    End If
                Case 1
                    If TecladoQwerty(txtBusca) Then
                        ConfirmaPt()
                    End If
            End Select
            Exit Sub
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows the standard input screen labelled with TextoLabel and, when confirmed, copies
    ''' FuncoesDados.VariavelInputPadrao into the object's Text. Objeto is late-bound, so any
    ''' control with a Text property is accepted.
    ''' </summary>
    Private Function Teclado(ByVal Objeto As Object, ByVal TextoLabel As String) As Boolean
        Teclado = False
        Try
            If Not FuncoesDados.TelaTecladoInputPadrao(TextoLabel, "Valor", False) Then
                Teclado = False
                Exit Function
            End If
            Objeto.Text = FuncoesDados.VariavelInputPadrao
            Teclado = True
        Catch ez As Exception
        End Try
    End Function
    ''' <summary>
    ''' Works like Teclado with the QWERTY keyboard, but in code search (index 0) non-numeric text
    ''' is refused with a message and not written. Example: "AB12" returns False; "1234" is written
    ''' and returns True.
    ''' </summary>
    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean
        TecladoQwerty = False
        Try
            If Not FuncoesDados.TecladoQwertyFuncao("Digite o texto") Then
                TecladoQwerty = False
                Exit Function
            End If
            If cboPesquisa.SelectedIndex = 0 And Not IsNumeric(FuncoesDados.VariavelInputPadrao) Then
                MsgBox("Texto inválido!" & Chr(13) & "Para esse critério apenas números serão aceitos !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Objeto.Text = FuncoesDados.VariavelInputPadrao
            TecladoQwerty = True
        Catch e As Exception
        End Try
    End Function
    ''' <summary>
    ''' Focus is set on the first Paint rather than in Load, because the box is not yet visible
    ''' during Load.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If Not redenrizou Then
                txtBusca.Focus()
                redenrizou = True
            End If
        Catch ez As Exception
        End Try
    End Sub
    Private Sub cboPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPesquisa.SelectedIndexChanged
        Try
            MudaTextoPesquisa()
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each search type clears the box and sets its format and length: code is whole numbers up to
    ''' 8 characters; external code and phone are free text up to 50. The lblBusca caption set here
    ''' is what ClienteNovoInsert checks to decide whether to pass the typed phone.
    ''' </summary>
    Private Sub MudaTextoPesquisa()
        Try
            txtBusca.Text = ""
            Select Case cboPesquisa.SelectedIndex
                Case 0
                    txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroSemFracao
                    lblBusca.Text = "Código"
                    txtBusca.MaxLength = 8
                Case 1
                    txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    lblBusca.Text = "Código Externo"
                    txtBusca.MaxLength = 50
                Case 2
                    txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    lblBusca.Text = "Telefone"
                    txtBusca.MaxLength = 50
            End Select
            txtBusca.Focus()
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A different store means a different customer record, so a loaded customer is cleared when
    ''' the text is edited.
    ''' </summary>
    Private Sub cboLoja_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLoja.TextChanged
        Try
            If lblCliente.Text <> "" Then
                Cleantxttela()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same clearing for a pick committed from the list.
    ''' </summary>
    Private Sub cboLoja_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLoja.SelectionChangeCommitted
        Try

            If lblCliente.Text <> "" Then
                Cleantxttela()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Pre-paid display: the limit is zero and the available amount serves as both balance and
    ''' allowed total, so VerificaPendura caps the charge at it.
    ''' </summary>
    Private Sub ValorLimitePermitido(ByVal Valor As String)
        Try
            txtLimitePendura.Text = FuncoesDados.FormataPreco(0)
            txtSaldoAtual.Text = FuncoesDados.FormataPreco(Valor)
            txtTotalPermitido.Text = FuncoesDados.FormataPreco(Valor)
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Acts only while txtBusca is read-only (card mode). Other keys are appended to tjCodigo until
    ''' a customer name is shown. Enter confirms with ClienteOk when txtNome is filled, otherwise it
    ''' validates the collected card with ConfirmaPt. Example: typing 1, 2, 3 then Enter validates
    ''' "123"; a second Enter after "CARTAO VALIDADO" appears confirms.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            If txtBusca.ReadOnly Then
                If Not e.KeyChar = Chr(13) Then
                    If txtNome.Text = FuncoesDados.VazioTxt Then
                        tjCodigo = tjCodigo & e.KeyChar
                        e.Handled = False
                        Exit Sub
                    End If
                Else
                    If txtNome.Text <> FuncoesDados.VazioTxt Then
                        ClienteOk()
                        e.Handled = False
                        Exit Sub
                    End If
                    ConfirmaPt()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Manual card entry: after the password screen, an input box supplies tjCodigo, replacing
    ''' anything typed, and ConfirmaPt validates it. Returns True once validation has run, whatever
    ''' its result. Cancelling the password screen or leaving the box empty returns False; a
    ''' cancelled InputBox returns an empty string.
    ''' </summary>
    Private Function FidelidadeInput() As Boolean
        FidelidadeInput = False
        Try
            If FuncoesDados.TelaPassword(False, "DIGITA CARTAO FIDELIDADE", "Visualizar", True) Then
                tjCodigo = InputBox("Número do cartão:", "Fidelidade")
            Else
                FidelidadeInput = False
                Exit Function
            End If
            If tjCodigo <> "" Then
                ConfirmaPt()
            Else
                FidelidadeInput = False
                Exit Function
            End If
            FidelidadeInput = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The string is converted to the Char that PasswordChar takes; PageLoad passes "*" in card
    ''' mode.
    ''' </summary>
    Private Sub TextoPwdEsconde(ByVal Objeto As System.Windows.Forms.TextBox, ByVal Texto As String)
        Try
            Objeto.PasswordChar = Texto
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' F2 makes the same choice as Enter: confirm when a customer is shown, otherwise search. The
    ''' search here never confirms by itself. LimpaeFoco on txtBusca runs in Finally on every path.
    ''' </summary>
    Private Sub btnMenuContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinua.ItemClick
        Try
            txtBusca.Enabled = False
            If txtNome.Text <> FuncoesDados.VazioTxt Then
                ClienteOk()
            Else
                ConfirmaPt()
            End If
        Catch ez As Exception
        Finally
            FuncoesDados.LimpaeFoco(txtBusca, False)
        End Try
    End Sub
    ''' <summary>
    ''' Menu entry for the account split; DividirContaAssinada closes the form when the split fills
    ''' ArrayFiado(1).
    ''' </summary>
    Private Sub btnMenuDividirAssinada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDividirAssinada.ItemClick
        Try
            DividirContaAssinada()
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' F10 card entry, enabled only in card mode by PageLoad.
    ''' </summary>
    Private Sub btnMenuDigitaFidelidade_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDigitaFidelidade.ItemClick
        Try
            FidelidadeInput()
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' F7 search: opens the search dialog with no starting code.
    ''' </summary>
    Private Sub btnMenuProcura_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProcura.ItemClick
        Try
            ClienteEncontraFRM(FuncoesDados.VazioTxt)
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Menu cancel goes through CloseFRM, like Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ez As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Tab is claimed as an input key and sends focus to the search-type combo. The combo's own
    ''' handler sends it back, so Tab toggles between just these two controls.
    ''' </summary>
    Private Sub txtBusca_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtBusca.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Tab Then
                cboPesquisa.Focus()
                e.IsInputKey = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboPesquisa_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cboPesquisa.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Tab Then
                txtBusca.Focus()
                e.IsInputKey = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
