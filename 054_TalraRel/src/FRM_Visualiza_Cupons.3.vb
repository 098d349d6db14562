' Drives a coupon-viewing window that runs in one of three modes chosen by the string arzTipo: the
' last received coupon, coupons of the current cashier, or coupons of closed cashiers. Loading
' runs in a fixed order. The fields are blanked and the side panels set, then ConfigFrm sets the
' title, field locks, menu shortcuts and column visibility for the mode, and only then does
' GradePreenche fill the grid. In the closed-cashier mode an empty numCupom stops loading before
' the grid is filled, and F2 in any search box refills it later. Escape closes the window.
Imports Controles
Imports AxSHDocVw
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Drawing
Imports System.Drawing.Pen
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports TalraRel.FuncoesDados
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Eventos"

    ''' <summary>
    ''' The skin assembly is registered before LoadFrm so the form can use that skin. If loading
    ''' reports failure the form closes at once, and any exception raised here is ignored.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If LoadFrm() = False Then
                Close()
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Funções"

    ''' <summary>
    ''' Returns True when configuration and the first grid fill succeed, or when the closed-cashier
    ''' mode has no coupon number yet. Any exception is shown in a message box and yields False.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        Dim returnValue As Boolean = False
        Try

            '' Clear o formulário
            FrmClear()

            PanelExpandido()

            '' Formata o formulário
            If ConfigFrm() = False Then
                Return False
            End If

            ' ConfigFrm left the date box empty and editable in this mode, so it goes to
            ' LimpaeFoco and the SAT extract print is blocked.
            If arzTipo = "CUPONS CAIXA FECHADO" Then
                FuncoesDados.LimpaeFoco(txtDataCaixa, False)
                FuncoesDados.BloqueiaMenu(Me.btnImprimirExtratoSatSelecionado)

                ' With no coupon number the grid is left empty and loading still counts as
                ' successful. With a number set, loading goes on to fill the grid like the other
                ' modes.
                If numCupom = "" Then
                    Return True
                End If
            End If

            ' A failed grid fill makes LoadFrm return False, which closes the form in the Load
            ' handler.
            If GradePreenche(True) = False Then
                Return False
            End If

            '' Ultimo Cupom
            If arzTipo = "ULTIMO CUPOM" Then
                ' CupomSelect runs only in the last-coupon mode, and after GradePreenche, so the
                ' grid already holds rows.
                CupomSelect()
            End If

            returnValue = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Sets which side panels are open on each load: commission and client start expanded, the rest
    ''' collapsed. Exceptions are ignored.
    ''' </summary>
    Private Sub PanelExpandido()
        Try

            '' Seleciona item de menu
            opnAdicional.Collapsed = True
            opnPagamento.Collapsed = True
            opnComissao.Collapsed = False
            opnAgrupamento.Collapsed = True

            opnCliente.Collapsed = False
            opnNFe.Collapsed = True
            opnPedidosOnline.Collapsed = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each mode block runs only when arzTipo matches exactly. An unmatched value leaves the title
    ''' and field locks unchanged but still applies the shared rules below. Returns False only after
    ''' an exception is shown.
    ''' </summary>
    Private Function ConfigFrm() As Boolean
        Dim returnValue As Boolean = False
        Try
            ''TITULO DA JANELA E LIMPA FRM
            If arzTipo = "ULTIMO CUPOM" Then
                Me.Text = ":: Visualiza Último Cupom Recebido ::"

                Me.txtDataCaixa.Enabled = False
                ' The date comes from Config.ConfigDataCaixa through CDate, so a value CDate
                ' cannot convert throws, ConfigFrm returns False and the form closes.
                Me.txtDataCaixa.Text = CDate(Config.ConfigDataCaixa).ToShortDateString
                Me.txtCaixa.Enabled = False
                Me.txtCaixa.Text = Config.CaixaNumero
                Me.txtCupom.Enabled = False
                Me.txtMesaPesquisa.Enabled = False

                FuncoesDados.BloqueiaMenu(Me.btnMenuEliminaCupom)
                FuncoesDados.BloqueiaMenu(Me.btnMenuRestauraMesa)
                FuncoesDados.BloqueiaMenu(Me.btnMenuLimpaPesquisa)
                Me.lblBarraRodape.Text = Nothing

                Me.txtCPF.Enabled = False
                Me.txtCNPJ.Enabled = False
                Me.txtNome.Enabled = False
                Me.txtRG.Enabled = False
                ' Selection is forced on and hidden, so it cannot be unticked here; only the
                ' closed-cashier mode shows the box.
                Me.chkSeleciona.Checked = True
                Me.chkSeleciona.Visible = False
            End If

            ''TITULO DA JANELA E LIMPA FRM
            If arzTipo = "CUPONS LOCAL" Then
                Me.Text = ":: Visualiza Cupons Recebidos no Caixa ::"

                Me.txtDataCaixa.Enabled = False
                Me.txtDataCaixa.Text = CDate(Config.ConfigDataCaixa).ToShortDateString
                Me.txtCaixa.Enabled = False
                Me.txtCaixa.Text = Config.CaixaNumero
                ' The current cashier lists coupon numbers in descending order, while the
                ' closed-cashier block sorts them ascending.
                ColunaCupom.SortOrder = DevExpress.Data.ColumnSortOrder.Descending

                FuncoesDados.DesbloqueiaMenu(Me.btnMenuEliminaCupom, Shortcut.None)
                FuncoesDados.DesbloqueiaMenu(Me.btnMenuRestauraMesa, Shortcut.F3)
                FuncoesDados.DesbloqueiaMenu(Me.btnMenuLimpaPesquisa, Shortcut.F8)
                Me.lblBarraRodape.Text = "  F2 - Inicia Pesquisa   |   F8 - Limpar   |   DEL - Elimina Cupom"
                Me.chkSeleciona.Checked = True
                Me.chkSeleciona.Visible = False
            End If

            ''TITULO DA JANELA E LIMPA FRM
            If arzTipo = "CUPONS CAIXA FECHADO" Then
                Me.Text = ":: Visualiza Cupons de Caixas Fechados ::"
                Me.txtDataCaixa.Enabled = True
                Me.txtDataCaixa.Text = Nothing
                Me.txtCaixa.Enabled = True
                Me.txtCaixa.Text = Nothing
                ColunaCupom.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

                FuncoesDados.BloqueiaMenu(Me.btnMenuEliminaCupom)
                FuncoesDados.BloqueiaMenu(Me.btnMenuRestauraMesa)
                FuncoesDados.DesbloqueiaMenu(Me.btnMenuLimpaPesquisa, Shortcut.F8)
                Me.lblBarraRodape.Text = "  F2 - Inicia Pesquisa   |   F8 - Limpar   |   DEL - Elimina Cupom"
                Me.chkSeleciona.Checked = True
                Me.chkSeleciona.Visible = True
            End If

            ' The BNF number, series and sub-series columns are shown or hidden together,
            ' following FuncoesDados.TemBNF.
            If FuncoesDados.TemBNF Then
                Me.ColNumeroBNF.Visible = True
                Me.ColSerieBNF.Visible = True
                Me.ColSubSerieBNF.Visible = True
            Else
                Me.ColNumeroBNF.Visible = False
                Me.ColSerieBNF.Visible = False
                Me.ColSubSerieBNF.Visible = False
            End If

            If ComCLS.FrmVenda <> "Cartão" Then
                Me.btnMenuRestauraMesa.Caption = "Restaurar"
            Else
                Me.btnMenuRestauraMesa.Caption = "Restaurar"
            End If

            '' SE UTILIZA ECF BLOQUEIA ELIMINAR CUPOM
            If ComCLS.UsandoECF Then
                ' These blocking rules run after the mode blocks, so they override them. For
                ' example, in the current-cashier mode delete is first unblocked with no shortcut,
                ' then blocked again here when an ECF is in use.
                FuncoesDados.BloqueiaMenu(Me.btnMenuEliminaCupom)
            End If

            ' Restore is blocked when the state is SC, or for an ECF restaurant setup without the
            ' special sales regime, or for card sales when Config_Cartao_Necessario_Gerar_Cartoes
            ' or Config_Cartao_Cadastro_Portaria is set; any one of these is enough.
            If Config.ConfigEstado = "SC" Then
                FuncoesDados.BloqueiaMenu(Me.btnMenuRestauraMesa)
            End If
            If ComCLS.UsandoECF And Config.Config_Perifericos_ECF_Restaurante = True And Not Config.Config_Vendas_Regime_Especial Then
                FuncoesDados.BloqueiaMenu(Me.btnMenuRestauraMesa)
            End If
            If ComCLS.FrmVenda = "CARTÃO" Then
                If Config.Config_Cartao_Necessario_Gerar_Cartoes = True Or Config.Config_Cartao_Cadastro_Portaria = True Then
                    FuncoesDados.BloqueiaMenu(Me.btnMenuRestauraMesa)
                End If
            End If


            '' SE NÃO PERGUNTA NOMES NO RECEBIMENTO DO CUPOM DE BALCÃO ESCONDE O CABEÇALHO
            If Not Config.Config_Balcao_Perguntar_Nomes_Recebimento Then
                ' The client-name column is only ever hidden here, never shown, so otherwise its
                ' visibility comes from the grid's own setup.
                ColunaNomeClienteBalcao.Visible = False
            End If

            ' Without a SAT licence the SAT extract print is blocked in every mode.
            If Config.Licenca_SAT = False Then
                FuncoesDados.BloqueiaMenu(Me.btnImprimirExtratoSatSelecionado)
            End If

            '' INICIALIZA
            returnValue = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return returnValue
    End Function
    ''' <summary>
    ''' Blanks the table, discount validator, people, client and SAT fields and empties the payment,
    ''' commission and grouping lists. The discount box gets FormataPreco(0) rather than a blank.
    ''' </summary>
    Private Sub FrmClear()

        Try

            '' Formata o formulário
            FuncoesDados.EmBranco(txtMesa)
            txtDesconto.Text = FuncoesDados.FormataPreco(0)
            FuncoesDados.EmBranco(txtValidadorDesconto)
            FuncoesDados.EmBranco(txtPessoas)
            Me.lstPagamento.Items.Clear()
            Me.lstComissao.Items.Clear()
            Me.lstAgrupamento.Items.Clear()

            '' Informações dos Cupom de Balcão
            FuncoesDados.EmBranco(txtCodigoCliente)
            FuncoesDados.EmBranco(txtNomeCliente)
            FuncoesDados.EmBranco(txtDDD)
            FuncoesDados.EmBranco(txtTelefone)
            FuncoesDados.EmBranco(txtEndereco)
            FuncoesDados.EmBranco(txtRgCliente)

            '' SAT
            FuncoesDados.EmBranco(txtChave)
            FuncoesDados.EmBranco(txtProtocolo)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Botões"

    Private Sub FRM_Procura_Cartoes_Portaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the window, and Handled is left False.
            If e.KeyCode = Keys.Escape Then
                Close()
                e.Handled = False
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub FRM_Procura_Cartoes_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDataCaixa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataCaixa.KeyDown, txtMesaPesquisa.KeyDown, txtCupom.KeyDown, txtCaixa.KeyDown, txtCPF.KeyDown, txtCNPJ.KeyDown, txtNome.KeyDown
        Try
            ' F2 in the date, cashier, coupon, table, CPF, CNPJ or name box refills the grid.
            ' Unlike on load, the result of GradePreenche is ignored here, so a failed fill leaves
            ' the form open.
            If e.KeyCode = Keys.F2 Then
                GradePreenche(True)
                e.Handled = False
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
