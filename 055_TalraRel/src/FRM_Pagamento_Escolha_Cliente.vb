''' <summary>
''' A dialog that picks a customer for the payment mode set in OperacaoFRM ("Assinada", "Cortesia",
''' "Desconto" or "Fidelidade"). It then leaves that choice in shared state for the calling screen.
''' The constructor sizes the layout, and Load sets up the store combo, the search criterion and the
''' mode-specific fields. Confirmation takes two steps. The first Enter or Continua runs ConfirmaPt,
''' whose ClienteSelectFRM call runs a stored procedure and fills the labels and boxes. The second,
''' with a name shown, runs ClienteOk: it checks the customer again and calls the mode's Verifica
''' routine, which writes ArrayFiado, InfosCortesia, UsarCLS discount fields or
''' ModuloClienteCodigo/Loja. The Closing handler cancels any close unless CloseAllowFRM was set
''' first, so every deliberate exit sets it.
''' </summary>
Public Class FRM_Pagamento_Escolha_Cliente
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set by the caller before the form loads, because PageLoad, ConfirmaPt, ClienteSelectFRM,
    ''' ClienteOk and CloseFRM all branch on it. A value other than the four mode names skips the
    ''' mode layout, verification and cleanup.
    ''' </summary>
    Public OperacaoFRM As String
    ''' <summary>
    ''' Gate read by the Closing handler. It stays False until a confirm, cancel or load failure
    ''' sets it, so the window's own close box is refused.
    ''' </summary>
    Private CloseAllowFRM As Boolean
    ''' <summary>
    ''' Tells the touch keyboard button which input to fill: "0" for the store combo, "1" for the
    ''' search box. It is assigned the integers 0 and 1, which become these strings.
    ''' </summary>
    Private ObjFoco As String
    ''' <summary>
    ''' Card number used in the Galetos "Desconto" mode. The form KeyPress builds it keystroke by
    ''' keystroke, FidelidadeInput replaces it whole, and CleanTxtTela empties it.
    ''' </summary>
    Private tjCodigo As String

    ''' <summary>
    ''' PosicionaObjetos must run after InitializeComponent because it resizes the form and toggles
    ''' designer-created touch buttons.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        If Not PosicionaObjetos() Then
            MontaMsgBox("Erro ao carregar Tela!", 2, UsarCLS.paf_nome)
            Me.Close()
            Exit Sub
        End If
    End Sub

#Region "CARREGA FORM"

    ''' <summary>
    ''' CloseAllowFRM is set before Close on a failed load, otherwise the Closing handler would
    ''' cancel the close and leave a half-built dialog open.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                CloseAllowFRM = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Steps, in order: store combo, search mode, clearing, prefill from the remembered customer,
    ''' mode layout, then keyboard target. Returns False only when the store list cannot be filled
    ''' or an exception is caught.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim ReturnValue As Boolean = False
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Pesquisa de Clientes"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' cbLoja.Visible acts as the store-mode flag for the whole form. Many methods read it
            ' to choose between cbLoja.Text and UsarCLS.ConfigLoja as the customer's store.
            If UsarCLS.Config_Controle_Usar_Busca_Cliente_Loja = False Then
                cbLoja.Visible = False
                lblLoja.Visible = False
            Else
                lblLoja.Visible = True
                cbLoja.Visible = True
                If Not PreencheComboBox(cbLoja, "SELECT DISTINCT(Loja) FROM [Clientes] ORDER BY [Loja]", "Loja", "Loja") Then
                    MsgBox("Erro ao carregar as lojas !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Function
                End If
                ' The configured store is preselected only when the combo has items, so an empty
                ' Clientes table leaves the combo blank.
                If cbLoja.Items.Count > 0 Then
                    cbLoja.Text = UsarCLS.ConfigLoja
                End If
            End If

            ' In Galetos "Desconto" mode the search box is read-only and masked with "*". Typed
            ' characters then reach tjCodigo through the form KeyPress handler. The criterion is
            ' locked to index 0, the customer search menu is blocked, and card entry is offered on
            ' F10.
            If UsarCLS.Config_Geral_Galetos = True And OperacaoFRM = "Desconto" Then
                txtBusca.ReadOnly = True

                DesbloqueiaMenu(PbMenuDigitaFidelidade, Shortcut.F10)
                cBoxPesquisa.SelectedIndex = 0
                cBoxPesquisa.Enabled = False

                BloqueiaMenu(PbMenuProcura)
                TextoPwdEsconde(txtBusca, "*")
            Else
                DesbloqueiaMenu(PbMenuProcura, Shortcut.F7)
                BloqueiaMenu(PbMenuDigitaFidelidade)
                txtBusca.ReadOnly = False
                TextoPwdEsconde(txtBusca, VazioTxt)
                ' Configured default criterion "0", "1" or "2" maps to the same combo index. Any
                ' other value leaves the designer's selection in place.
                Select Case UsarCLS.Config_Vendas_Busca_Padrao_Pedura
                    Case "0"
                        cBoxPesquisa.SelectedIndex = 0
                    Case "1"
                        cBoxPesquisa.SelectedIndex = 1
                    Case "2"
                        cBoxPesquisa.SelectedIndex = 2
                End Select
            End If

            ' Clears before the prefill below so leftover text cannot be confirmed. Clearing does
            ' not touch txtValorPendura, so the amount the caller put there survives.
            Try
                CleanTxtTela()
            Catch ex As Exception
            End Try

            ' Prefills the remembered customer as a code search but does not run it; the user
            ' still presses Enter. The index is set before the text because changing it runs
            ' MudaTextoPesquisa, which empties txtBusca. Example: ModuloClienteCodigo "125" with
            ' the combo hidden gives index 0 and txtBusca "125". With the combo shown this happens
            ' only when ModuloClienteLoja is above zero.
            If CDbl2(ModuloClienteCodigo) <> 0 Then
                If cbLoja.Visible = False Then
                    cBoxPesquisa.SelectedIndex = 0
                    txtBusca.Text = ModuloClienteCodigo
                    Application.DoEvents()
                ElseIf CDbl2(ModuloClienteLoja) > 0 Then
                    cBoxPesquisa.SelectedIndex = 0
                    txtBusca.Text = ModuloClienteCodigo
                    cbLoja.Text = ModuloClienteLoja
                    Application.DoEvents()
                End If
            End If

            ' "Desconto" and "Fidelidade" share one layout. TelaDescontoFRM tells them apart by
            ' testing OperacaoFRM itself.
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

            ' With no store combo the touch keyboard can only target the search box, so it starts
            ' on "1".
            If cbLoja.Visible = False Then
                ObjFoco = 1
            Else
                ObjFoco = 0
            End If

            ReturnValue = True
        Catch excpet As Exception
            UsarCLS.MontaMsgErro(excpet.Message, True)
            UsarCLS.MontaInsertErro(excpet.Message)
        End Try
Sair:
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Touch mode makes the form 352 pixels tall instead of 276 to make room for the on-screen
    ''' buttons. Returns False only if an exception is caught.
    ''' </summary>
    Private Function PosicionaObjetos() As Boolean
        Dim ReturnValue As Boolean = False
        UsarCLS.RotinaErro = "PosicionaObjetos"
        Try
            If UsarCLS.UsandoTouch = True Then
                Me.Size = New Size(776, 352)
                pbDividir_Assinada_Touch.Visible = True
                pbProcura_Cliente_Touch.Visible = True
                PbTeclado_Touch.Visible = True
                PbOK_Touch.Visible = True
                PbFim_Touch.Visible = True
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                Me.Size = New Size(776, 276)
                pbDividir_Assinada_Touch.Visible = False
                pbProcura_Cliente_Touch.Visible = False
                PbTeclado_Touch.Visible = False
                PbOK_Touch.Visible = False
                PbFim_Touch.Visible = False
                Me.StartPosition = FormStartPosition.CenterScreen
            End If
            ReturnValue = True
        Catch excpet As Exception
        End Try
        Return ReturnValue
    End Function

#End Region

#Region "MOSTRAR PESQUISA"

    ''' <summary>
    ''' Called whenever the search key or store changes after a customer was shown. Because
    ''' ClienteOk is reached only when txtNome is non-empty, clearing here stops a stale customer
    ''' from being confirmed under a new key.
    ''' </summary>
    Private Sub CleanTxtTela()
        Try
            tjCodigo = VazioTxt

            lblCliente.Text = VazioTxt
            lblTelefone.Text = VazioTxt

            txtNome.Text = VazioTxt
            txtLimitePendura.Text = VazioTxt
            txtSaldoAtual.Text = VazioTxt
            txtTotalPermitido.Text = VazioTxt

            chkNaoAceitarPendura.Checked = False
            chkFidelidade.Checked = False
            chkPrePago.Checked = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears ArrayFiado when the form opens. A later non-empty ArrayFiado(1).Codigo, as
    ''' DividirContaAssinada checks, can then only come from this session.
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

            FiadoArrayDeleta()

            PbRodape.Text = "F2 - Continua   |   F3 - Divide Assinada   |   F7 - Procura"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the balance and total fields to show points and discount, clears InfosCortesia, and
    ''' removes the split option, which applies only to "Assinada".
    ''' </summary>
    Private Sub TelaCortesiaFRM()
        Try

            lbltSaldoAtual.Text = "Pontos"
            lbltSaldoAtual.Visible = True
            txtSaldoAtual.Visible = True

            lblTotalPermitido.Text = "Desconto"
            lblTotalPermitido.Visible = True
            txtTotalPermitido.Visible = True

            CortesiaArrayDeleta()

            BloqueiaMenu(PbMenuDividirAssinada)
            pbDividir_Assinada_Touch.Visible = False

            PbRodape.Text = "F2 - Continua   |   F7 - Procura"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same relabelling as the courtesy layout. Any discount left in UsarCLS is blanked first, so a
    ''' cancelled dialog cannot apply an old one.
    ''' </summary>
    Private Sub TelaDescontoFRM()
        Try
            lbltSaldoAtual.Text = "Pontos"
            lbltSaldoAtual.Visible = True
            txtSaldoAtual.Visible = True

            lblTotalPermitido.Text = "Desconto"
            lblTotalPermitido.Visible = True
            txtTotalPermitido.Visible = True

            BloqueiaMenu(PbMenuDividirAssinada)
            pbDividir_Assinada_Touch.Visible = False

            PbRodape.Text = "F2 - Continua   |   F7 - Procura"

            CleanDesconto()

            If OperacaoFRM = "Fidelidade" Then
                ClienteResetTxt()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Empties the five UsarCLS discount fields that VerificaDesconto, VerificaFidelidade and
    ''' GaletoDescontoOk fill on confirmation.
    ''' </summary>
    Private Sub CleanDesconto()
        Try
            UsarCLS.EmBranco(UsarCLS.DescontoObtido)
            UsarCLS.EmBranco(UsarCLS.ExpliqueDesconto)
            UsarCLS.EmBranco(UsarCLS.ClienteDesconto)
            UsarCLS.EmBranco(UsarCLS.lojaClienteDesconto)
            UsarCLS.EmBranco(UsarCLS.ValidadorDesconto)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "PESQUISA CLIENTE"

    ''' <summary>
    ''' Enter works in two steps. With no name shown it searches through ConfirmaPt; with a name
    ''' shown it confirms through ClienteOk. It acts only when the box is editable, since the
    ''' read-only card mode is handled by the form KeyPress. Left arrow on an empty box moves back
    ''' to the criterion combo.
    ''' </summary>
    Private Sub txtBusca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtBusca.ReadOnly = False Then
                txtBusca.Enabled = False

                If txtNome.Text <> "" Then
                    ClienteOk()
                    e.Handled = False
                Else
                    ConfirmaPt()
                    e.Handled = False
                End If
                LimpaeFoco(txtBusca, False)

            ElseIf e.KeyCode = Keys.Left And txtBusca.ReadOnly = False Then
                If txtBusca.Text = "" Then
                    LimpaeFoco(Me.cBoxPesquisa, False)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Search step. Every caller ignores the Boolean it returns. In Galetos "Desconto" mode it
    ''' validates tjCodigo with GaletoTarjetaOk and, on success, writes the card into txtBusca and
    ''' fills txtNome, so the next Enter goes to ClienteOk. In other modes it checks the inputs and
    ''' runs ClienteSelectFRM.
    ''' </summary>
    Private Function ConfirmaPt() As Boolean
        Dim ReturnValue As Boolean = False
        UsarCLS.RotinaErro = "ConfirmaPt"
        Try
            If UsarCLS.Config_Geral_Galetos = True And OperacaoFRM = "Desconto" Then

                If tjCodigo = "" Then
                    MsgBox("Cartão fidelidade inválido !", MsgBoxStyle.Exclamation, "Fidelidade")
                    tjCodigo = VazioTxt
                    Exit Function
                Else
                    If GaletoTarjetaOk(tjCodigo) = True Then
                        ' The TextChanged handler on txtBusca clears only when lblCliente is
                        ' filled, and lblCliente stays empty in this mode, so tjCodigo and the
                        ' next line's text are not wiped.
                        txtBusca.Text = tjCodigo
                        txtNome.Text = "CARTAO VALIDADO"
                    Else
                        MsgBox("Cartão fidelidade não validado !", MsgBoxStyle.Exclamation, "Fidelidade")
                        tjCodigo = VazioTxt
                        Exit Function
                    End If
                End If
            Else
                ' Checks run in order: search text present, store present, then store numeric.
                ' Each failure puts focus on the field at fault.
                If txtBusca.Text = "" Then
                    MsgBox("Coloque algum texto para pesquisa !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtBusca, False)
                    Exit Function
                End If
                If cbLoja.Visible = True And cbLoja.Text = "" Then
                    MsgBox("Coloque o nº da loja do cliente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(cbLoja, False)
                    Exit Function
                End If
                If cbLoja.Visible = True And IsNumeric(cbLoja.Text) = False Then
                    MsgBox("Apenas números serão aceitos no campo loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(cbLoja, False)
                    Exit Function
                End If

                ' Index 0 (code) sends the key as the numeric argument; the other criteria send it
                ' as the text argument. Example: criterion "Telefone" with "5551234" gives
                ' Pesquisa_01 empty and Pesquisa_02 "5551234".
                Dim Pesquisa_01, Pesquisa_02 As String
                If cBoxPesquisa.SelectedIndex = 0 Then
                    Pesquisa_01 = txtBusca.Text
                    Pesquisa_02 = VazioTxt
                Else
                    Pesquisa_01 = VazioTxt
                    Pesquisa_02 = txtBusca.Text
                End If

                ' ClienteSelectFRM returns False on zero rows, on a failed prepaid lookup or on an
                ' exception. A new registration is offered only when nothing was loaded, so a
                ' found customer whose prepaid lookup failed is not offered one.
                If Not ClienteSelectFRM(Pesquisa_01, Pesquisa_02) Then
                    If lblCliente.Text = "" Then ClienteNovoInsert()
                    Exit Function
                End If
                ReturnValue = True
            End If
        Catch excpet As Exception
            UsarCLS.MontaMsgErro(excpet.Message, True)
            UsarCLS.MontaInsertErro(excpet.Message)
        End Try
Sair:
        Return ReturnValue
    End Function

    Private Sub PbMenuProcura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProcura.Click
        Try
            ClienteEncontraFRM(VazioTxt)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens FRM_Pagamento_Pesquisa_Cliente modally with a starting code and store and reads the
    ''' pick from UsarCLS.ClienteNumeroCFG and ClienteLojaCFG. An empty number counts as a cancel
    ''' and returns True with the screen unchanged. Otherwise the pick is loaded through
    ''' ClienteSelectFRM, which in turn calls this method when its search matches several rows.
    ''' </summary>
    Private Function ClienteEncontraFRM(ByVal Codigo As String) As Boolean
        Dim ReturnValue As Boolean = False
        UsarCLS.RotinaErro = "ClienteEncontraFRM"
        Try
            Dim frmPE As FRM_Pagamento_Pesquisa_Cliente
            frmPE = New FRM_Pagamento_Pesquisa_Cliente
            frmPE.CodigoInicioArz = Codigo
            frmPE.ProcuraCartaoArz = False
            If cbLoja.Visible = False Then
                frmPE.LojaInicioArz = UsarCLS.ConfigLoja
                frmPE.ShowDialog()
            Else
                frmPE.LojaInicioArz = cbLoja.Text
                frmPE.ShowDialog()
            End If
            frmPE.Dispose()

            If UsarCLS.ClienteNumeroCFG = "" Then
                ReturnValue = True
                GoTo Sair
            End If

            ' The index goes first so MudaTextoPesquisa's clearing of txtBusca happens before the
            ' picked code is written.
            cBoxPesquisa.SelectedIndex = 0

            txtBusca.Text = UsarCLS.ClienteNumeroCFG
            ' The store is written after the code. Its TextChanged handler clears only a loaded
            ' customer, and CleanTxtTela in ClienteSelectFRM resets the fields anyway.
            If cbLoja.Visible = False Then
                Application.DoEvents()
            Else
                Application.DoEvents()
                cbLoja.Text = UsarCLS.ClienteLojaCFG
            End If

            If ClienteSelectFRM(txtBusca.Text, VazioTxt) = True Then
                ReturnValue = True
                GoTo Sair
            Else
                ReturnValue = False
                GoTo Sair
            End If
        Catch excpet As Exception
            UsarCLS.MontaMsgErro(excpet.Message, True)
            UsarCLS.MontaInsertErro(excpet.Message)
        End Try
Sair:
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Loads one customer into the form. Zero rows returns False. Several rows open the search
    ''' dialog with the typed text and then return True. Exactly one row fills the fields, and in
    ''' "Assinada" mode it also works out the balance and the total allowed.
    ''' </summary>
    Private Function ClienteSelectFRM(ByVal Pesquisa_1 As String, ByVal Pesquisa_2 As String) As Boolean
        Dim ReturnValue As Boolean = False
        UsarCLS.RotinaErro = "ClienteSelectFRM"
        Try

            ' Clears first so no field from the previous customer survives; columns that are
            ' DBNull leave their field blank.
            CleanTxtTela()

            Dim ClienteLoja As String
            If cbLoja.Visible = False Then
                ClienteLoja = UsarCLS.ConfigLoja
            Else
                ClienteLoja = cbLoja.Text
            End If

            Dim StrSql As String

            ' Argument order for Seleciona_Cliente_Codigo: criterion label, numeric key, text key,
            ' store. The values are spliced into the SQL text through the Formata_* helpers.
            StrSql = "Execute Seleciona_Cliente_Codigo "
            StrSql += Formata_Texto_Dados(cBoxPesquisa.Text)
            StrSql += "," & Formata_Numerico_Dados(Pesquisa_1)
            StrSql += "," & Formata_Texto_Dados(Pesquisa_2)
            StrSql += "," & Formata_Numerico_Dados(ClienteLoja)

            Dim DadosDs As DataSet
            DadosDs = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, StrSql, False)
            If DadosDs.Tables(0).Rows.Count = 0 Then
                GoTo Sair
            ElseIf DadosDs.Tables(0).Rows.Count <> 1 Then
                Call ClienteEncontraFRM(txtBusca.Text)
            Else
                If Not IsDBNull(DadosDs.Tables(0).Rows(0)("Código Cliente")) Then
                    lblCliente.Text = Convert.ToString(DadosDs.Tables(0).Rows(0)("Código Cliente"))
                End If
                If Not IsDBNull(DadosDs.Tables(0).Rows(0)("Telefone")) Then
                    lblTelefone.Text = Convert.ToString(DadosDs.Tables(0).Rows(0)("Telefone"))
                End If

                If Not IsDBNull(DadosDs.Tables(0).Rows(0)("Nome Cliente")) Then
                    txtNome.Text = Convert.ToString(DadosDs.Tables(0).Rows(0)("Nome Cliente"))
                End If
                If Not IsDBNull(DadosDs.Tables(0).Rows(0)("Não aceitar Pendura")) Then
                    ' The value goes through its string form before CBool, so text such as "True"
                    ' or a number like "1" both convert.
                    chkNaoAceitarPendura.Checked = CBool(Convert.ToString(DadosDs.Tables(0).Rows(0)("Não aceitar Pendura")))
                End If
                If Not IsDBNull(DadosDs.Tables(0).Rows(0)("Limite")) Then
                    txtLimitePendura.Text = FormatNumber(Convert.ToString(DadosDs.Tables(0).Rows(0)("Limite")), 2)
                End If
                If Not IsDBNull(DadosDs.Tables(0).Rows(0)("Fidelidade")) Then
                    chkFidelidade.Checked = CBool(Convert.ToString(DadosDs.Tables(0).Rows(0)("Fidelidade")))
                End If

                ' "Assinada" mode works out balance and total allowed in one of three ways.
                ' Without prepaid cards, it uses the account balance plus limit. With prepaid
                ' cards enabled, it looks up the customer's generated card; the code then reads
                ' Retorno1 as the card and Retorno2 as its prepaid flag.
                If OperacaoFRM = "Assinada" Then
                    If UsarCLS.Config_Cartao_Pre_Pago = True Then
                        ' Cartão Assinada pre pago
                        StrSql = "SELECT "
                        StrSql += vbTab + "[Cartão],"
                        StrSql += vbTab + "[Pre Pago] "
                        StrSql += "FROM "
                        StrSql += vbTab + "[Cartoes Gerados] "
                        StrSql += "WHERE "
                        StrSql += vbTab + "[Código Cliente] = " & CStr(Val(lblCliente.Text)) & " AND [Loja Cliente] = " & CStr(Val(ClienteLoja))
                        If Not UsarCLS.ProcuraCampoBD("Cartão", "Pre Pago", UsarCLS.ConexaoDados, StrSql, False) Then
                            ReturnValue = False
                            GoTo Sair
                        End If

                        ' Tem cartao Pre Pago
                        If UsarCLS.Retorno1 <> "" Then
                            If CBool2(UsarCLS.Retorno2) = True Then

                                ' For a prepaid card, failure of ConsultaSaldoDisponivel aborts
                                ' the load. On success, ValorLimitePermitido takes
                                ' UsarCLS.MENSAGEM_ERRO as the available amount, zeroes the limit
                                ' and shows that amount as both balance and total.
                                If UsarCLS.ConsultaSaldoDisponivel(UsarCLS.Retorno1, txtValorPendura.Text, lblCliente.Text, ClienteLoja, False, False, True, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, UsarCLS.Config_Vendas_Valor_Servico, UsarCLS.Config_Vendas_Cobrar_Servico) = False Then
                                    ReturnValue = False
                                    GoTo Sair
                                End If
                                ValorLimitePermitido(UsarCLS.MENSAGEM_ERRO)

                            Else

                                If Not UsarCLS.ContaCorrenteProcuraSaldo(UsarCLS.ConexaoDados, lblCliente.Text, ClienteLoja, False) Then
                                    txtSaldoAtual.Text = FormataPreco(0)
                                Else
                                    txtSaldoAtual.Text = FormataPreco(CDbl2(UsarCLS.Retorno1))
                                End If

                                ' Total allowed is balance plus limit when a limit exists.
                                ' Example: balance 50,00 with limit 200,00 gives 250,00. With no
                                ' limit the total is just the balance, because prepaid settings
                                ' compare the amount against it.
                                If CDbl2(txtLimitePendura.Text) > 0 Then
                                    txtTotalPermitido.Text = FormataPreco(CDbl2(txtSaldoAtual.Text) + CDbl2(txtLimitePendura.Text))
                                Else
                                    txtTotalPermitido.Text = FormataPreco(txtSaldoAtual.Text)
                                End If

                            End If
                        Else
                            If Not UsarCLS.ContaCorrenteProcuraSaldo(UsarCLS.ConexaoDados, lblCliente.Text, ClienteLoja, False) Then
                                txtSaldoAtual.Text = FormataPreco(0)
                            Else
                                txtSaldoAtual.Text = FormataPreco(CDbl2(UsarCLS.Retorno1))
                            End If

                            If CDbl2(txtLimitePendura.Text) > 0 Then
                                txtTotalPermitido.Text = FormataPreco(CDbl2(txtSaldoAtual.Text) + CDbl2(txtLimitePendura.Text))
                            Else
                                txtTotalPermitido.Text = FormataPreco(txtSaldoAtual.Text)
                            End If

                        End If

                    Else 'sem pre pago
                        If Not UsarCLS.ContaCorrenteProcuraSaldo(UsarCLS.ConexaoDados, lblCliente.Text, ClienteLoja, False) Then
                            txtSaldoAtual.Text = FormataPreco(0)
                        Else
                            txtSaldoAtual.Text = FormataPreco(CDbl2(UsarCLS.Retorno1))
                        End If

                        ' Without prepaid cards and without a limit the total becomes "Sem
                        ' Limite". VerificaPendura compares against the total only when the limit
                        ' is above zero, so this text is never compared in that mode.
                        If CDbl2(txtLimitePendura.Text) > 0 Then
                            txtTotalPermitido.Text = FormataPreco(CDbl2(txtSaldoAtual.Text) + CDbl2(txtLimitePendura.Text))
                        Else
                            txtTotalPermitido.Text = "Sem Limite"
                        End If
                    End If

                Else

                    ' Other modes show the row's Pontos in the balance box and Desconto in the
                    ' total box. VerificaDesconto and VerificaFidelidade later read that box as a
                    ' percentage.
                    If Not IsDBNull(DadosDs.Tables(0).Rows(0)("Pontos")) Then
                        txtSaldoAtual.Text = FormatNumber(Convert.ToString(DadosDs.Tables(0).Rows(0)("Pontos")), 2)
                    End If
                    If Not IsDBNull(DadosDs.Tables(0).Rows(0)("Desconto")) Then
                        txtTotalPermitido.Text = FormatNumber(Convert.ToString(DadosDs.Tables(0).Rows(0)("Desconto")), 2)
                    End If
                End If

            End If

            ReturnValue = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
Sair:
        Return ReturnValue
    End Function

    ''' <summary>
    ''' MsgBox's result goes through a string and back to a number before it is compared with vbNo
    ''' and vbYes; No is the default button. For a phone search the typed phone is passed to the
    ''' registration screen. Otherwise the screen opens empty, and the new record's code is put into
    ''' a code search so the next Enter loads it.
    ''' </summary>
    Private Sub ClienteNovoInsert()
        UsarCLS.RotinaErro = "ClienteNovoInsert"
        Try
            Dim RetornoTelec As String
            RetornoTelec = CStr(MsgBox("Cliente não cadastrado, cadastrar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome))
            If CDbl(RetornoTelec) = vbNo Then
                CleanTxtTela()
                LimpaeFoco(txtBusca, False)
                Exit Sub
            ElseIf CDbl(RetornoTelec) = vbYes Then
                If lblBusca.Text = "Telefone" Then
                    TelaClientesEntrega(txtBusca.Text, False, VazioTxt, False)
                    LimpaeFoco(txtBusca, False)
                Else
                    TelaClientesEntrega(VazioTxt, False, VazioTxt, False)

                    cBoxPesquisa.SelectedIndex = 0
                    txtBusca.Text = UsarCLS.NewRegistroCadastrado
                    LimpaeFoco(txtBusca, False)
                End If
            End If
        Catch excpet As Exception
            UsarCLS.MontaMsgErro(excpet.Message, True)
            UsarCLS.MontaInsertErro(excpet.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the criterion or store combo becomes Tab, moving focus on instead of reaching the
    ''' form's Enter handling.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cBoxPesquisa.KeyPress, cbLoja.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True : System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Confirmation step, reached only with a name shown. Galetos "Desconto" only records the card
    ''' discount. Other modes check the store again, run Clientes_Filtra_Grade_Codigo to confirm the
    ''' loaded code still exists in that store, and then run the mode's Verifica routine. Only full
    ''' success sets CloseAllowFRM and closes; early exits keep the dialog open.
    ''' </summary>
    Private Function ClienteOk() As Boolean
        UsarCLS.RotinaErro = "ClienteOk"
        Try
            If UsarCLS.Config_Geral_Galetos = True And OperacaoFRM = "Desconto" Then
                If GaletoDescontoOk() = False Then
                    ClienteOk = False
                    Exit Function
                End If
            Else
                If cbLoja.Visible = True And cbLoja.Text = "" Then
                    MsgBox("Coloque o nº da loja do cliente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(cbLoja, False)
                    Exit Function
                End If
                If cbLoja.Visible = True And IsNumeric(cbLoja.Text) = False Then
                    MsgBox("Apenas números serão aceitos no campo loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(cbLoja, False)
                    Exit Function
                End If

                Dim StrSql As String
                StrSql = "Execute Clientes_Filtra_Grade_Codigo "
                StrSql += Formata_Texto_Dados("Código Cliente")
                StrSql += "," & Formata_Numerico_Dados(lblCliente.Text)
                If cbLoja.Visible = True Then
                    StrSql += "," & Formata_Numerico_Dados(cbLoja.Text)
                Else
                    StrSql += "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                End If

                ' A customer that no longer matches is treated like an unknown one and offered for
                ' registration.
                If Not UsarCLS.ProcuraCampos1("Código Cliente", UsarCLS.ConexaoDados, StrSql, False) Then
                    ClienteNovoInsert()
                    Exit Function
                Else
                    Select Case OperacaoFRM
                        Case "Assinada"
                            If Not VerificaPendura() Then
                                ClienteOk = False : Exit Function
                            End If
                        Case "Cortesia"
                            If Not VerificaCortesia() Then
                                ClienteOk = False : Exit Function
                            End If
                        Case "Desconto"
                            If Not VerificaDesconto() Then
                                ClienteOk = False : Exit Function
                            End If
                        Case "Fidelidade"
                            If Not VerificaFidelidade() Then
                                ClienteOk = False : Exit Function
                            End If
                    End Select
                End If
            End If
            ClienteOk = True
            CloseAllowFRM = True
            Me.Close()
        Catch excpet As Exception
            UsarCLS.MontaMsgErro(excpet.Message, True)
            UsarCLS.MontaInsertErro(excpet.Message)
        End Try
    End Function

    ''' <summary>
    ''' Discount is the amount times the percentage read by CampoLeINI under "Caixa"/"Desconto" (5
    ''' is passed as its third argument). Example: 80,00 at 5 gives 4,00. The card layout is chosen
    ''' by length. Eight characters are kept whole, with the store taken from characters 6–7, so
    ''' "12345678" gives store "67". Ten characters lose dots and dashes and take the store from
    ''' characters 7–8. Any other length keeps characters 2–11 and uses the configured store.
    ''' </summary>
    Private Function GaletoDescontoOk() As Boolean
        Dim ReturnValue As Boolean = False
        Try
            UsarCLS.DescontoObtido = CDbl2(txtValorPendura.Text) * (CDbl2(UsarCLS.CampoLeINI("Caixa", "Desconto", 5, UsarCLS.arqConfig)) / 100)
            UsarCLS.ExpliqueDesconto = "DESCONTO CLIENTE FIDELIDADE"

            If Len(txtBusca.Text) = 8 Then
                UsarCLS.ClienteDesconto = txtBusca.Text
                UsarCLS.lojaClienteDesconto = Mid(txtBusca.Text, 6, 2)
                ReturnValue = True
            ElseIf Len(txtBusca.Text) = 10 Then
                UsarCLS.ClienteDesconto = Replace(Replace(txtBusca.Text, ".", ""), "-", "")
                UsarCLS.lojaClienteDesconto = Mid(txtBusca.Text, 7, 2)
                ReturnValue = True
            Else
                UsarCLS.ClienteDesconto = Mid(txtBusca.Text, 2, 10)
                UsarCLS.lojaClienteDesconto = UsarCLS.ConfigLoja
                ReturnValue = True
            End If

        Catch excpet As Exception
            MsgBox(excpet.Message)
        End Try
        Return ReturnValue
    End Function

#End Region

#Region "CHECA ARRAY"

    ''' <summary>
    ''' Check order matters. First the amount against the total allowed, then an overdraw prompt
    ''' when credit exists, then the blocked-customer unlock. Only then is the choice written to
    ''' ArrayFiado(1). With prepaid cards the total is always enforced; without them, only when a
    ''' limit exists. Example: total 250,00 with amount 300,00 is refused.
    ''' </summary>
    Private Function VerificaPendura() As Boolean
        Dim ReturnValue As Boolean = False
        UsarCLS.RotinaErro = "VerificaPendura"
        Try
            If UsarCLS.Config_Cartao_Pre_Pago = True Then
                If CDbl2(txtValorPendura.Text) > CDbl2(txtTotalPermitido.Text) Then
                    MsgBox("Saldo disponível de apenas R$ " & txtTotalPermitido.Text, MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else    'sem pre pago
                If CDbl2(txtLimitePendura.Text) > 0 Then
                    If CDbl2(txtValorPendura.Text) > CDbl2(txtTotalPermitido.Text) Then
                        MsgBox("Limite disponível de apenas R$ " & txtTotalPermitido.Text, MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            ' Only a positive balance prompts. Example: balance 50,00 and amount 80,00 gives 50 −
            ' 80 = −30, so the user is asked to post the 30,00 difference as debt. A zero or
            ' negative balance goes straight on.
            If CDbl2(txtSaldoAtual.Text) > 0 Then
                If CDbl2(txtSaldoAtual.Text) - CDbl2(txtValorPendura.Text) < 0 Then
                    If MsgBox("Valor da conta ultrapassa crédito de cliente, deseja continuar e lançar a diferença como débito ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = vbNo Then
                        VerificaPendura = False
                        Exit Function
                    End If
                End If
            End If

            ' A blocked customer needs a Yes, then TelaPassword, then a successful
            ' Clientes_Bloqueia_Pendura call with False for that customer and store. Any refusal
            ' or failed update stops confirmation.
            If chkNaoAceitarPendura.Checked = True Then
                If MsgBox("Cliente bloqueado, deseja desbloquear ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = vbNo Then
                    VerificaPendura = False
                    Exit Function
                Else
                    If Not TelaPassword(False, "DESBLOQUEAR CONTA ASSINADA", "Visualizar", True) Then
                        VerificaPendura = False
                        Exit Function
                    Else
                        Dim StrSql As String

                        StrSql = "Execute Clientes_Bloqueia_Pendura "
                        StrSql += Formata_Numerico_Dados(lblCliente.Text)
                        StrSql += "," & Formata_Booelano_Dados(False)

                        If cbLoja.Visible = False Then
                            StrSql += "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                        Else
                            StrSql += "," & Formata_Numerico_Dados(cbLoja.Text)
                        End If

                        If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, StrSql, False) Then
                            chkNaoAceitarPendura.Checked = False
                        Else
                            VerificaPendura = False
                            Exit Function
                        End If

                    End If
                End If
            End If

            ' Slot 1 of ArrayFiado carries the selection back to the caller. The amount is copied
            ' as entered, not capped.
            ArrayFiado(1).Codigo = lblCliente.Text
            ArrayFiado(1).Telefone = lblTelefone.Text
            ArrayFiado(1).Cliente = txtNome.Text
            ArrayFiado(1).Saldo = txtSaldoAtual.Text
            ArrayFiado(1).Preco = txtValorPendura.Text
            If cbLoja.Visible = False Then
                ArrayFiado(1).Loja = UsarCLS.ConfigLoja
            Else
                ArrayFiado(1).Loja = cbLoja.Text
            End If

            ' Records the customer only when none is remembered, so PageLoad's prefill keeps the
            ' first customer of the sequence. VerificaFidelidade, by contrast, always overwrites.
            If ModuloClienteCodigo = "" Then
                ModuloClienteCodigo = lblCliente.Text
                If cbLoja.Visible = True Then
                    ModuloClienteLoja = cbLoja.Text
                Else
                    ModuloClienteLoja = UsarCLS.ConfigLoja
                End If
            End If
            ReturnValue = True
        Catch excpet As Exception
            UsarCLS.MontaMsgErro(excpet.Message, True)
            UsarCLS.MontaInsertErro(excpet.Message)
        End Try
Sair:
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Copies the loaded customer and store into InfosCortesia(1) without further checks; CloseFRM
    ''' clears it if the dialog is cancelled instead.
    ''' </summary>
    Private Function VerificaCortesia() As Boolean
        Dim ReturnValue As Boolean = False
        UsarCLS.RotinaErro = "VerificaCortesia"
        Try
            InfosCortesia(1).CortesiaCod = lblCliente.Text
            InfosCortesia(1).CortesiaTel = lblTelefone.Text
            InfosCortesia(1).CortesiaNome = txtNome.Text

            If cbLoja.Visible = True Then
                InfosCortesia(1).CortesiaLjCliente = cbLoja.Text
            Else
                InfosCortesia(1).CortesiaLjCliente = UsarCLS.ConfigLoja
            End If
            ReturnValue = True
        Catch excpet As Exception
            UsarCLS.MontaMsgErro(excpet.Message, True)
            UsarCLS.MontaInsertErro(excpet.Message)
        End Try
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Discount is the amount times the customer's Desconto percentage shown in txtTotalPermitido.
    ''' Example: 120,00 at 10 gives 12,00.
    ''' </summary>
    Private Function VerificaDesconto() As Boolean
        Dim ReturnValue As Boolean = False
        Try
            UsarCLS.DescontoObtido = CDbl2(txtValorPendura.Text) * (CDbl2(txtTotalPermitido.Text) / 100)
            UsarCLS.ExpliqueDesconto = "DESCONTO CLIENTE FIDELIDADE"
            UsarCLS.ClienteDesconto = lblCliente.Text
            If cbLoja.Visible = True Then
                UsarCLS.lojaClienteDesconto = cbLoja.Text
            Else
                UsarCLS.lojaClienteDesconto = UsarCLS.ConfigLoja
            End If

            ReturnValue = True
        Catch excpet As Exception
            MsgBox(excpet.Message)
        End Try
        Return ReturnValue
    End Function

    ''' <summary>
    ''' The discount and operator are recorded only for customers flagged Fidelidade. The customer
    ''' and store are remembered in ModuloClienteCodigo/Loja either way.
    ''' </summary>
    Private Function VerificaFidelidade() As Boolean
        Dim ReturnValue As Boolean = False
        Try
            If chkFidelidade.Checked = True Then
                UsarCLS.DescontoObtido = CDbl2(txtValorPendura.Text) * (CDbl2(txtTotalPermitido.Text) / 100)
                UsarCLS.ExpliqueDesconto = "DESCONTO CONTROLE FIDELIDADE"
                UsarCLS.ClienteDesconto = lblCliente.Text
                UsarCLS.OperadorDesconto = UsarCLS.ConfigUsuarioNome
                If cbLoja.Visible = False Then
                    UsarCLS.lojaClienteDesconto = UsarCLS.ConfigLoja
                Else
                    UsarCLS.lojaClienteDesconto = cbLoja.Text
                End If
            End If

            ModuloClienteCodigo = lblCliente.Text
            If cbLoja.Visible = False Then
                ModuloClienteLoja = UsarCLS.ConfigLoja
            Else
                ModuloClienteLoja = cbLoja.Text
            End If

            ReturnValue = True
        Catch excpet As Exception
            MsgBox(excpet.Message)
        End Try
        Return ReturnValue
    End Function

#End Region

#Region "CHECA ECXCEÇÕES"

    Private Sub PwBtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Pagamento_Escolha_Cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every cancel path comes here. It undoes what this mode's layout or confirmation leaves in
    ''' shared state, so a cancelled dialog hands no selection back, then allows the close.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            Select Case OperacaoFRM
                Case "Assinada"
                    FiadoArrayDeleta()
                Case "Cortesia"
                    CortesiaArrayDeleta()
                Case "Desconto"
                    UsarCLS.DescontoObtido = ""
                Case "Fidelidade"
                    ClienteResetTxt()
            End Select
            CloseAllowFRM = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Editing the key after a customer was loaded drops the loaded data. The lblCliente test keeps
    ''' the clear, which also empties tjCodigo, from running when nothing was loaded.
    ''' </summary>
    Private Sub txtBusca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca.TextChanged
        Try
            If lblCliente.Text <> "" Then
                CleanTxtTela()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The X button and Alt+F4 are refused here; only paths that set CloseAllowFRM can end the
    ''' dialog.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If CloseAllowFRM = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "DIVIDIR NOTA"

    Private Sub PbMenuDividirAssinada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuDividirAssinada.Click
        Try
            DividirContaAssinada()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks how many customers share the bill, then passes that count and the amount to
    ''' FRM_Divide_Assinada. The form closes only if ArrayFiado(1).Codigo is non-empty after that
    ''' dialog; TelaPenduraFRM emptied it on load.
    ''' </summary>
    Private Function DividirContaAssinada() As Boolean
        UsarCLS.RotinaErro = "DividirContaAssinada"
        Try
            If Not UsarCLS.TelaInputBoxPadrao("Quantos clientes ?", "Clientes", "2", 12) Then
                DividirContaAssinada = False
                Exit Function
            Else
                Dim frmPE As New FRM_Divide_Assinada
                frmPE.QtdeClientes = UsarCLS.RespostaInputBox
                frmPE.txtValorAssinada.Text = txtValorPendura.Text
                frmPE.ShowDialog()
                frmPE.Dispose()

                If ArrayFiado(1).Codigo <> "" Then
                    DividirContaAssinada = True
                Else
                    DividirContaAssinada = False
                    Exit Function
                End If
            End If
            CloseAllowFRM = True
            Me.Close()
        Catch excpet As Exception
            UsarCLS.MontaMsgErro(excpet.Message, True)
            UsarCLS.MontaInsertErro(excpet.Message)
        End Try
    End Function

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Right Then
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "CLICKS BOTOES AUXILIARES"

    Private Sub pbDividir_Assinada_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDividir_Assinada_Touch.Click
        Try
            DividirContaAssinada()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub pbProcura_Cliente_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbProcura_Cliente_Touch.Click
        Try
            ClienteEncontraFRM("")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Continua, the touch OK only confirms and never searches, so it does nothing until a
    ''' customer is loaded.
    ''' </summary>
    Private Sub PbOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        Try
            If txtNome.Text <> "" Then
                ClienteOk()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' In touch mode, tapping the search box opens the QWERTY keyboard and searches on accept. The
    ''' keyboard button is disabled meanwhile, and Finally re-enables it even after Exit Sub.
    ''' </summary>
    Private Sub txtBusca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBusca.Click
        Try
            ObjFoco = 1
            PbTeclado_Touch.Enabled = False
            If UsarCLS.UsandoTouch = True Then
                If TecladoQwerty(txtBusca) = True Then
                    ConfirmaPt()
                    Exit Sub
                End If
            End If

        Catch ex As Exception
        Finally
            PbTeclado_Touch.Enabled = True
        End Try
    End Sub

    Private Sub cbLoja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLoja.Click
        Try
            ObjFoco = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses ObjFoco to choose the keyboard: numeric entry for the store, after which focus moves to
    ''' the search box, or QWERTY for the search text, after which the search runs.
    ''' </summary>
    Private Sub PbTeclado_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbTeclado_Touch.Click
        Try
            Select Case ObjFoco
                Case "0"
                    If Teclado(cbLoja, "Loja") Then
                        LimpaeFoco(txtBusca, False)
                        Exit Sub
                    End If
                Case "1"
                    If TecladoQwerty(txtBusca) Then
                        ConfirmaPt()
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TelaTecladoInputPadrao leaves its input in VariavelInputPadrao. Objeto is typed Object, so
    ''' .Text is set through late binding.
    ''' </summary>
    Private Function Teclado(ByVal Objeto As Object, ByVal TextoLabel As String) As Boolean
        Dim ReturnValue As Boolean = False
        Try
            If Not TelaTecladoInputPadrao(TextoLabel, "Valor", False) Then
                Teclado = False
                Exit Function
            End If
            Objeto.Text = VariavelInputPadrao
            ReturnValue = True
        Catch excpet As Exception
        End Try
Sair:
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Rejects non-numeric text when the criterion is code (index 0), matching the numeric format
    ''' MudaTextoPesquisa gives that criterion.
    ''' </summary>
    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean
        Dim ReturnValue As Boolean = False
        Try
            If Not TecladoQwertyFuncao("Digite o texto") Then
                TecladoQwerty = False
                Exit Function
            Else
                If cBoxPesquisa.SelectedIndex = 0 And IsNumeric(VariavelInputPadrao) = False Then
                    MsgBox("Texto inválido!" & vbCr & "Para esse critério apenas números serão aceitos !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    GoTo Sair
                End If
            End If
            Objeto.Text = VariavelInputPadrao
            ReturnValue = True
        Catch excpet As Exception
        End Try
Sair:
        Return ReturnValue
    End Function


    ''' <summary>
    ''' In touch mode every repaint moves focus to the keyboard button.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If UsarCLS.UsandoTouch = True Then
                PbTeclado_Touch.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            MudaTextoPesquisa()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each criterion sets the box format, label and length: 8 numeric digits for code, 50
    ''' characters of text otherwise. ClienteNovoInsert reads the "Telefone" label set here.
    ''' Clearing the text first means callers must set the index before writing txtBusca.
    ''' </summary>
    Private Sub MudaTextoPesquisa()
        Try
            txtBusca.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
                    lblBusca.Text = "Código"
                    txtBusca.MaxLength = 8
                Case 1
                    txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    lblBusca.Text = "Código Externo"
                    txtBusca.MaxLength = 50
                Case 2
                    txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    lblBusca.Text = "Telefone"
                    txtBusca.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbLoja_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLoja.TextChanged
        Try
            If lblCliente.Text <> "" Then
                CleanTxtTela()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbLoja_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoja.SelectionChangeCommitted
        Try
            If lblCliente.Text <> "" Then
                CleanTxtTela()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same two steps as Enter in the search box: search when no name is shown, otherwise
    ''' confirm.
    ''' </summary>
    Private Sub PbMenuContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click
        Try
            txtBusca.Enabled = False
            If txtNome.Text <> "" Then
                ClienteOk()
            Else
                ConfirmaPt()
            End If
        Catch ex As Exception
        Finally
            LimpaeFoco(txtBusca, False)
        End Try
    End Sub

#End Region

#Region "FUNCOES"

    ''' <summary>
    ''' Zeroes the limit and shows the one amount as both balance and total allowed, as the
    ''' prepaid-card path uses it.
    ''' </summary>
    Private Sub ValorLimitePermitido(ByVal Valor As String)
        Try
            txtLimitePendura.Text = FormataPreco(0)
            txtSaldoAtual.Text = FormataPreco(Valor)
            txtTotalPermitido.Text = FormataPreco(Valor)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the search box is read-only, that is in the card-entry mode. Characters are
    ''' appended to tjCodigo while no card is validated. Enter then validates the card or, once
    ''' validated, confirms. Example: typing 1, 2, 3 and Enter checks "123" with GaletoTarjetaOk.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Try
            If txtBusca.ReadOnly = True Then
                If e.KeyChar <> Chr(13) Then
                    If txtNome.Text = "" Then
                        tjCodigo &= e.KeyChar
                        e.Handled = False
                    End If
                Else
                    If txtNome.Text <> "" Then
                        ClienteOk()
                        e.Handled = False
                    Else
                        ConfirmaPt()
                        e.Handled = False
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PbMenuDigitaFidelidade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuDigitaFidelidade.Click
        Try
            FidelidadeInput()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Card entry sits behind TelaPassword. InputBox replaces tjCodigo rather than appending to it;
    ''' a cancelled or empty entry returns False without validating.
    ''' </summary>
    Private Function FidelidadeInput() As Boolean
        Dim ReturnValue As Boolean = False
        Try
            If TelaPassword(False, "DIGITA CARTAO FIDELIDADE", "Visualizar", True) Then
                tjCodigo = InputBox("Número do cartão:", "Fidelidade")
            Else
                ReturnValue = False
                GoTo Sair
            End If

            If tjCodigo <> "" Then
                ConfirmaPt()
            Else
                ReturnValue = False
                GoTo Sair
            End If

            ReturnValue = True
        Catch excpet As Exception
            MsgBox(excpet.Message)
        End Try
Sair:
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Setting PasswordChar to "*" masks the box's characters.
    ''' </summary>
    Private Sub TextoPwdEsconde(ByVal Objeto As TextBox, ByVal Texto As String)
        Try
            Objeto.PasswordChar = Texto
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
