' Sets up and shows a receipt-viewing form in one of three modes, chosen by the string in arzTipo:
' last receipt, receipts of the current cash register, or receipts of closed registers. On load,
' LoadFrm resets the fields and collapses the side panels. ConfigFrm then sets the caption, which
' filters can be edited, the grid sort and which menu items are enabled, and only after that is
' the grid filled. In closed-register mode the fill waits for the user to press F2. A False result
' from LoadFrm closes the form, and F2 in any filter box refills the grid.
Imports ClassesMisterchefNet
Imports FuncoesMisterChefNET.UsuarioFuncoes
Imports FuncoesMisterChefNET


Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Variaveis "

#End Region

#Region " Funções "

#Region " LOAD FORM"


    ''' <summary>
    ''' Closes the form whenever LoadFrm reports failure; anything thrown in this handler itself is
    ''' silently dropped.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If LoadFrm() = False Then
                Me.Close()
            End If

        Catch Exc As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The order matters: fields and panels are reset, the mode is configured, and only then is the
    ''' grid filled. Returns True only when every step needed by the current mode succeeds; any
    ''' exception shows its message and yields False.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        Dim xFrom As Boolean = False

        Try
            FrmClear()
            PanelExpandido()
            If ConfigFrm() = False Then Return False
            ' ConfigFrm has just blanked the date and register boxes for this mode, so there is
            ' nothing to search by yet; focus goes to the date box and the grid stays empty until
            ' F2.
            If arzTipo = "CUPONS CAIXA FECHADO" Then
                LimpaeFoco(txtDataCaixa, False)
                Return True
            End If

            If GradePreenche(True) = False Then Return False

            ' CupomSelect runs only after a successful fill and only in last-receipt mode.
            If arzTipo = "ULTIMO CUPOM" Then
                CupomSelect()
            End If

            xFrom = True

        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try

        Return xFrom

    End Function
    ''' <summary>
    ''' The form starts with only the client panel expanded.
    ''' </summary>
    Private Sub PanelExpandido()
        Try
            opnAdicional.Collapsed = True
            opnPagamento.Collapsed = True
            opnComissao.Collapsed = True
            opnAgrupamento.Collapsed = True
            opnCliente.Collapsed = False

        Catch Exc As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Once the mode blocks have run, every later check can only block menu items. So they override
    ''' the unblocking done by "CUPONS LOCAL": for example, with UsandoECF set, elimination stays
    ''' disabled even in local mode. If arzTipo matches none of the three modes, the designer
    ''' settings are left as they are. xFrom stays False and is returned only on the exception path.
    ''' </summary>
    Private Function ConfigFrm() As Boolean
        Dim xFrom As Boolean = False

        Try
            ' Pins the date and register to the current configured register, locks every search
            ' filter and blocks all three action menus. It also forces chkSeleciona checked and
            ' hides it so it cannot be changed.
            If arzTipo = "ULTIMO CUPOM" Then


                Me.Text = ":: Visualiza Último Cupom Recebido ::"

                txtDataCaixa.Enabled = False
                ' If ConfigDataCaixa cannot be converted, CDate throws; the catch shows the
                ' message and returns False, which closes the form.
                txtDataCaixa.Text = CDate(UsarCLS.ConfigDataCaixa).ToShortDateString

                txtCaixa.Enabled = False
                txtCaixa.Text = UsarCLS.CaixaNumero


                txtCupom.Enabled = False
                txtMesaPesquisa.Enabled = False
                BloqueiaMenu(PbMenuEliminaCupom)
                BloqueiaMenu(PbMenuRestauraMesa)
                BloqueiaMenu(PbMenuLimpaPesquisa)
                PbBarraRodape.Text = Nothing

                txtCPF.Enabled = False
                txtCNPJ.Enabled = False
                txtNome.Enabled = False
                txtRG.Enabled = False
                chkSeleciona.Checked = True
                chkSeleciona.Visible = False


            End If

            ' Sorts receipt numbers descending, so the newest comes first. Restore gets F3 and
            ' clear-search gets F8, while elimination is enabled with no shortcut.
            If arzTipo = "CUPONS LOCAL" Then

                Me.Text = ":: Visualiza Cupons Recebidos no Caixa ::"

                txtDataCaixa.Enabled = False
                txtDataCaixa.Text = CDate(UsarCLS.ConfigDataCaixa).ToShortDateString

                txtCaixa.Enabled = False
                txtCaixa.Text = UsarCLS.CaixaNumero
                ColunaCupom.SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                DesbloqueiaMenu(PbMenuEliminaCupom, Windows.Forms.Shortcut.None)
                DesbloqueiaMenu(PbMenuRestauraMesa, Windows.Forms.Shortcut.F3)
                DesbloqueiaMenu(PbMenuLimpaPesquisa, Windows.Forms.Shortcut.F8)
                PbBarraRodape.Text = "  F2 - Inicia Pesquisa   |   F8 - Limpa Txt Pesquisa"
                chkSeleciona.Checked = True
                chkSeleciona.Visible = False


            End If

            ' The user types the date and register, so both are blanked and editable. Only
            ' clear-search is enabled, and chkSeleciona is shown so the user can change it.
            If arzTipo = "CUPONS CAIXA FECHADO" Then


                Me.Text = ":: Visualiza Cupons de Caixas Fechados ::"

                txtDataCaixa.Enabled = True
                txtDataCaixa.Text = Nothing

                txtCaixa.Enabled = True
                txtCaixa.Text = Nothing

                ColunaCupom.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

                BloqueiaMenu(PbMenuEliminaCupom)
                BloqueiaMenu(PbMenuRestauraMesa)
                DesbloqueiaMenu(PbMenuLimpaPesquisa, Windows.Forms.Shortcut.F8)
                PbBarraRodape.Text = "  F2 - Inicia Pesquisa   |   F8 - Limpa Txt Pesquisa"
                chkSeleciona.Checked = True
                chkSeleciona.Visible = True

            End If

            If TemBNF() Then
                ColNumeroBNF.Visible = True
                ColSerieBNF.Visible = True
                ColSubSerieBNF.Visible = True

            Else
                ColNumeroBNF.Visible = False
                ColSerieBNF.Visible = False
                ColSubSerieBNF.Visible = False
            End If

            'ABRE MESA
            If Not UsarCLS.FrmVenda = "Cartão" Then
                PbMenuRestauraMesa.Text = "Restaurar"
            Else
                PbMenuRestauraMesa.Text = "Restaurar"

            End If

            If UsarCLS.UsandoECF Then
                BloqueiaMenu(PbMenuEliminaCupom)
            End If

            If UsarCLS.ConfigEstado = "SC" Then
                BloqueiaMenu(PbMenuRestauraMesa)
            End If

            ' Restore is blocked when an ECF is used with the restaurant ECF setting, unless
            ' special-regime sales are configured.
            If UsarCLS.UsandoECF And _
            UsarCLS.Config_Perifericos_ECF_Restaurante And _
             Not UsarCLS.Config_Vendas_Regime_Especial Then
                BloqueiaMenu(PbMenuRestauraMesa)
            End If

            ' For this sale form, restore is blocked if either card generation or entrance
            ' registration is required.
            If UsarCLS.FrmVenda = "CARTÃO" Then
                If UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes Or _
                UsarCLS.Config_Cartao_Cadastro_Portaria Then

                    BloqueiaMenu(PbMenuRestauraMesa)

                End If

            End If

            Return True



        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try

        Return xFrom
    End Function
    ''' <summary>
    ''' The discount shows a formatted zero rather than blank. The three lists are emptied so
    ''' entries from an earlier view do not remain.
    ''' </summary>
    Private Sub FrmClear()
        Try
            EmBranco(txtMesa)
            txtDesconto.Text = FormataPreco(0)
            EmBranco(txtValidadorDesconto)
            EmBranco(txtPessoas)
            lstPagamento.Items.Clear()
            lstComissao.Items.Clear()
            lstAgrupamento.Items.Clear()
            EmBranco(txtCodigoCliente)
            EmBranco(txtNomeCliente)
            EmBranco(txtDDD)
            EmBranco(txtTelefone)
            EmBranco(txtEndereco)
            EmBranco(txtRgCliente)

        Catch Exc As Exception

        End Try
    End Sub

#End Region

#Region " ROTINAS DO FRMULARIO"

    ''' <summary>
    ''' Escape closes the form.
    ''' </summary>
    Private Sub FRM_Procura_Cartoes_Portaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
                e.Handled = False
                Exit Sub
            End If

        Catch Exc As Exception
        End Try
    End Sub


    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Me.Close()
        Catch Exc As Exception
        End Try
    End Sub

#End Region

#Region " DESENHO "

    Private Sub FRM_Procura_Cartoes_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
        Catch Exc As Exception
        End Try
    End Sub

#End Region

#Region " GRADE "


    ''' <summary>
    ''' Shared by the seven filter boxes; the result of GradePreenche is ignored here, so a failed
    ''' search leaves the form open.
    ''' </summary>
    Private Sub txtDataCaixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataCaixa.KeyDown, txtMesaPesquisa.KeyDown, _
    txtCupom.KeyDown, txtCaixa.KeyDown, txtCPF.KeyDown, txtCNPJ.KeyDown, txtNome.KeyDown
        Try


            If e.KeyCode = Keys.F2 Then
                GradePreenche(True)
                e.Handled = False
                Exit Sub
            End If

        Catch Exc As Exception

        End Try
    End Sub

#End Region

#End Region

End Class
