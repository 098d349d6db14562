' Keyboard, click and paint handlers for a customer registration form, plus helpers for grid
' navigation, store-column visibility and postal-code lookup. Grid navigation reads the "Código
' Cliente" and "Loja" cells of a row and hands them to SelecionaRegistro, which fills the editor
' from that record. The shared flag VariavelGravacao gates behaviour: while it is True, grid
' clicks, grid keys and form-level PageUp/PageDown/Escape do nothing, and Enter handlers that
' collapse one panel also expand the next. Routines that set UsarCLS.RotinaErro report errors
' through MontaMsgErro and MontaInsertErro; most other handlers swallow exceptions silently.
Imports SelleRioNet.SegurancaSelleRio.Seguranca
Imports TorneVan
Imports TecladoTouch.TecladoTouch
Imports System.Data.SqlClient
Imports System.Math
Imports System.Web.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports SelleRioNet.ModuleImpressao
Imports Pelvatra.PowerTouch.PowerButton
Imports Fidelidade
Imports NITGEN.SDK.NBioBSP

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods"

#Region "Métodos Botões do Menu"

    ''' <summary>
    ''' Clears the quick-search text first, so a value typed under the old format is not kept under
    ''' the new one, then sets the input format and length from the position of the chosen search
    ''' field. For example, index 4 or 9 gives CEP format with at most 8 characters, and 7 or 8
    ''' gives Decimal with 10. Any index not listed gets NaoTemNada with 50.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 10
                Case 4, 9
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
                    txtBuscaRapida.MaxLength = 8
                Case 5
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
                    txtBuscaRapida.MaxLength = 50
                Case 6
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone
                    txtBuscaRapida.MaxLength = 50
                Case 7, 8
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
                    txtBuscaRapida.MaxLength = 10
                Case 14
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Aberto
                    txtBuscaRapida.MaxLength = 50
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NaoTemNada
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Left arrow walks focus backwards through the search bar: from this combo it goes to
    ''' txtBuscaRapida, and from cboLojaPesquisa (below) it goes to this combo.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboLojaPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLojaPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                cBoxPesquisa.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Métodos Navegação no Grid"

    ''' <summary>
    ''' Moves to the row below and loads it. It exits on an empty grid or when already on the last
    ''' row; with 5 rows that is handle 4, since 4 + 1 = 5. It also exits when the next row's code
    ''' is blank. The focused handle moves only after SelecionaRegistro returns, so if loading
    ''' throws, the focus stays on the current row.
    ''' </summary>
    Private Sub ProximoRegistro()
        ' Set before the Try so that an error report from the catch block carries this routine's
        ' name.
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.FocusedRowHandle + 1 = GridView2.RowCount Then Exit Sub
            Dim CodigoGrid As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle + 1, "Código Cliente")
            Dim LojaGrid As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle + 1, "Loja")
            If CodigoGrid = "" Then Exit Sub
            Call SelecionaRegistro(CodigoGrid, False, LojaGrid)
            GridView2.FocusedRowHandle = GridView2.FocusedRowHandle + 1
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ProximoRegistro going upwards. It stops at handle 0 and loads the row above before
    ''' moving the focus to it.
    ''' </summary>
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.FocusedRowHandle = 0 Then Exit Sub
            Dim CodigoGrid As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle - 1, "Código Cliente")
            Dim LojaGrid As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle - 1, "Loja")
            Call SelecionaRegistro(CodigoGrid, False, LojaGrid)
            GridView2.FocusedRowHandle = GridView2.FocusedRowHandle - 1
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when a row is focused (handle 0 or above) and SelecionaRegistro returns
    ''' without throwing. Result starts False, so an exception swallowed below also yields False.
    ''' The handle is kept in the shared field Row.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If
            Dim CodigoGrid As String = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")
            Dim LojaGrid As String = GridView2.GetRowCellDisplayText(CInt(Row), "Loja")
            Call SelecionaRegistro(CodigoGrid, False, LojaGrid)
            SelecionaLinhaGrid = True
        Catch ex As Exception
        End Try
    End Function

#End Region

#End Region

#Region "Events"

    ''' <summary>
    ''' A click loads the focused row unless VariavelGravacao is True.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If VariavelGravacao = True Then Exit Sub
            SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' With UsarCLS.TemWEB set, only Enter loads the row. Otherwise arrow and page keys also load
    ''' it. Because this runs on key up, the grid has already moved its focused row, so the newly
    ''' focused row is the one loaded.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = True Then Exit Sub
            If UsarCLS.TemWEB = True Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtNomeCliente.Focus()
                    e.Handled = False
                End If
                Exit Sub
            End If
            If (e.KeyCode = Keys.Enter) = True Then
                SelecionaLinhaGrid()
                txtNomeCliente.Focus()
                e.Handled = False
                Exit Sub
            End If
            If (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.PageDown) Or (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.PageUp) Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shared by several combos and check boxes. Enter (character 13) is turned into a Tab
    ''' keystroke to advance to the next control, and the key press is marked handled so the
    ''' original Enter is not processed further.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, cBoxPesquisa.KeyPress, cbCidade.KeyPress, cbTipoMoradia.KeyPress, cbTipoMidia.KeyPress, chkClienteEspecial.KeyPress, chkNaoAceitarPendura.KeyPress, chkFidelidade.KeyPress, chkChequeSemFundo.KeyPress, chkMalaDireta.KeyPress, chkHomem.KeyPress
        Try
            If e.KeyChar = Chr(13) Then SendKeys.Send("{Tab}") : e.Handled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Form-level shortcuts: PageDown and PageUp step through the grid rows and Escape closes the
    ''' screen. All three are ignored while VariavelGravacao is True.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If VariavelGravacao = True Then Exit Sub
            If e.KeyCode = Keys.PageDown Then
                Call ProximoRegistro()
                Exit Sub
            End If
            If e.KeyCode = Keys.PageUp Then
                Call AnteriorRegistro()
                Exit Sub
            End If
            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then
                FechaTela()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Numeric fields pass their default to PreencheComValorPadrao on Enter. Money-style fields
    ''' such as this one use "0,00" with a comma decimal separator, and counters such as points and
    ''' visits use "0".
    ''' </summary>
    Private Sub txtDesconto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDesconto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtDesconto, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtPontosAtuais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPontosAtuais.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtPontosAtuais, "0")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtPontosAcumulados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPontosAcumulados.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtPontosAcumulados, "0")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtNoVisitas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNoVisitas.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtNoVisitas, "0")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to txtSaldoAtual and uses the money default "0,00".
    ''' </summary>
    Private Sub txtCreditoPedura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSaldoAtual.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtSaldoAtual, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Panel hand-off pattern: collapse the current panel, let DoEvents process the layout change,
    ''' focus the next field, and pump again. Only when VariavelGravacao is True is the next panel
    ''' expanded, here OutlookPanelPessoa with focus going to txtEmail.
    ''' </summary>
    Private Sub txtIE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIE.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelAdicionais.Collapsed = True
                Application.DoEvents()
                txtEmail.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then OutlookPanelPessoa.Collapsed = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Wired to txtLoja. It behaves exactly like cbTipoMoradia_KeyDown: it collapses the loyalty
    ''' panel, focuses chkFidelidade and, when VariavelGravacao is True, opens the additional-data
    ''' panel.
    ''' </summary>
    Private Sub txtLojaOrigem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLoja.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelFidelidade.Collapsed = True
                Application.DoEvents()
                chkFidelidade.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then OutlookPanelAdicionais.Collapsed = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Applies the "0,00" default first, then follows the same hand-off as txtUltimaVisita_KeyDown:
    ''' it collapses OutlookPanelAssinadas, focuses chkNaoAceitarPendura and opens the loyalty panel
    ''' when VariavelGravacao is True.
    ''' </summary>
    Private Sub txtTaxaEntrega_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaEntrega.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtTaxaEntrega, "0,00")
                OutlookPanelAssinadas.Collapsed = True
                Application.DoEvents()
                chkNaoAceitarPendura.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then OutlookPanelFidelidade.Collapsed = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtUltimaVisita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUltimaVisita.KeyDown
        ' The routine name is recorded, but the catch below discards the exception without
        ' reporting it.
        UsarCLS.RotinaErro = "txtUltimaVisita_KeyDown"
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelAssinadas.Collapsed = True
                Application.DoEvents()
                chkNaoAceitarPendura.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then OutlookPanelFidelidade.Collapsed = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtLimitePendura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLimitePendura.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtLimitePendura, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' F2 opens the item picker for "TipoCliente" bound to this box. Backspace empties the whole
    ''' value rather than one character, so the field ends up either chosen from the picker or
    ''' blank.
    ''' </summary>
    Private Sub txtTipoCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipoCliente.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                Call TelaEscolheItem("TipoCliente", txtTipoCliente, "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
                txtTipoCliente.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Restores the original panel layout, then puts the cursor back in the quick-search box.
    ''' </summary>
    Private Sub PbMenuVoltaPanels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVoltaPanels.Click
        Try
            Call VoltaPanelOriginal()
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Validation runs only for Enter with a non-empty address, so an empty e-mail passes. When
    ''' UsarCLS.ValidaEMail returns False, focus is put back on the field after DoEvents, keeping
    ''' the user there to correct it.
    ''' </summary>
    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtEmail.Text <> "" Then
                If UsarCLS.ValidaEMail(txtEmail.Text) = False Then
                    Application.DoEvents()
                    txtEmail.Focus()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Decides whether the "Loja" grid column is shown. Without the multi-store licence it returns
    ''' True at once and leaves the column as it is. Otherwise the procedure Clientes_Procura_NLojas
    ''' supplies the store count in Retorno1; a failed query returns False. The column shows only
    ''' when the count, converted by CDblMister, exceeds 1. For example, 1 store hides it and 3
    ''' stores show it.
    ''' </summary>
    Private Function ExibeColunaLoja() As Boolean
        ExibeColunaLoja = False
        UsarCLS.RotinaErro = "ExibeColunaLoja"
        Try
            If Licenca_Multilojas = False Then ExibeColunaLoja = True : Exit Function
            If UsarCLS.ProcuraCampoBD("N Lojas", "", UsarCLS.ConexaoDados, "Execute Clientes_Procura_NLojas", UsarCLS.TemWEB) = False Then
                ExibeColunaLoja = False
                Exit Function
            End If
            If CDblMister(UsarCLS.Retorno1) > 1 Then
                ColunaLoja.Visible = True
            Else
                ColunaLoja.Visible = False
            End If
            ExibeColunaLoja = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Enter hands the configured default state (UsarCLS.ConfigEstado) to PreencheComValorPadrao;
    ''' txtDDD does the same with UsarCLS.ConfigDDD.
    ''' </summary>
    Private Sub cbEstado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbEstado.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(cbEstado, UsarCLS.ConfigEstado)
            End If
        Catch ex As Exception
        End Try
    End Sub
  
    Private Sub txtDDD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDDD.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtDDD, UsarCLS.ConfigDDD)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter on an empty telephone shows a message saying it is mandatory and keeps focus in the
    ''' box; any non-empty text is accepted here without further checks.
    ''' </summary>
    Private Sub txtTelefone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtTelefone.Text = "" Then
                    MontaMsgBox("O telefone é obrigatório!", 2, UsarCLS.paf_nome)
                    txtTelefone.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Committing a store choice in the search bar hands off to ModoCarregamentoGrade; nothing else
    ''' runs after it.
    ''' </summary>
    Private Sub cboLojaPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLojaPesquisa.SelectionChangeCommitted
        Try
            If ModoCarregamentoGrade() = False Then Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the initial focus on the first paint after opening. In web mode, or when the grid
    ''' already holds rows, focus goes to the search box; otherwise it goes to chkHomem.
    ''' AberturaTela is cleared on every paint, so later repaints never move the focus.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela = True Then
                If UsarCLS.TemWEB = True Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        chkHomem.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' F2 starts the street-based postal-code lookup.
    ''' </summary>
    Private Sub txtCEP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCEP.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                EncontraCEP()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the street search seeded with the current address and city. On confirmation, Retorno1
    ''' holds the chosen entry's code, and ProcuraCEPIndex then leaves the postal-code digits in
    ''' Retorno7. These are shown as the first five digits, a hyphen and the rest, so "12345678"
    ''' becomes "12345-678". The order matters: writing txtCEP.Text fires txtCEP_TextChanged, which
    ''' empties txtContadorCEP, so the code must be stored after the text. The caret is placed at
    ''' the end of the box. Returns False when the search is cancelled or the lookup fails.
    ''' </summary>
    Private Function EncontraCEP() As Boolean
        EncontraCEP = False
        UsarCLS.RotinaErro = "EncontraCEP"
        Try
            Dim CodigoPontoCelular As String
            If TelaPesquisaRuaCEP(True, txtEndereco.Text, cbCidade.Text) Then
                CodigoPontoCelular = UsarCLS.Retorno1
            Else
                EncontraCEP = False
                Exit Function
            End If
            If UsarCLS.ProcuraCEPIndex(UsarCLS.ConexaoDados, CodigoPontoCelular) = False Then EncontraCEP = False : Exit Function
            txtCEP.Text = Mid(UsarCLS.Retorno7, 1, 5) & "-" & Mid(UsarCLS.Retorno7, 6, 8)
            txtContadorCEP.Text = CodigoPontoCelular
            txtCEP.Focus()
            txtCEP.SelectionStart = txtCEP.Text.Length
            EncontraCEP = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
   
    ''' <summary>
    ''' Enter on the last special-customer field triggers the save path directly: BotaoInserir when
    ''' VariavelGravacao is True, BotaoGravar otherwise.
    ''' </summary>
    Private Sub txtTextoClienteEspecial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTextoClienteEspecial.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Closes the agreement panel and moves to txtCNPJEmpresa, opening OutlookPanelAssinadas only
    ''' when VariavelGravacao is True.
    ''' </summary>
    Private Sub txtCodigoExterno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoExterno.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelConvenio.Collapsed = True
                Application.DoEvents()
                txtCNPJEmpresa.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then OutlookPanelAssinadas.Collapsed = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Button entry point for the same history routine.
    ''' </summary>
    Private Sub PbMenuHistorico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuHistorico.Click
        Try
            HistoricoCliente()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' History is blocked while VariavelGravacao is True and needs a customer code on screen. It
    ''' passes both the code and the store, because the grid identifies a customer by the pair.
    ''' Errors are shown as a plain message box rather than through UsarCLS.
    ''' </summary>
    Private Sub HistoricoCliente()
        Try
            If VariavelGravacao = True Then
                MsgBox("Encerre ou conclua a gravação antes de abrir o histórico !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If
            If txtCodigoCliente.Text <> "" Then
                TelaHistoricoCliente(txtCodigoCliente.Text, txtLoja.Text)
            Else
                MsgBox("Escolha um cliente para abrir o histórico !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the delivery panel and focuses chkClienteEspecial, opening the credit-card panel only
    ''' when VariavelGravacao is True.
    ''' </summary>
    Private Sub txtValidadeCartao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValidadeCartao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelDelivery.Collapsed = True
                Application.DoEvents()
                chkClienteEspecial.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then OutlookPanelCartaoCredito.Collapsed = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbTipoMoradia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoMoradia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelFidelidade.Collapsed = True
                Application.DoEvents()
                chkFidelidade.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then OutlookPanelAdicionais.Collapsed = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any change to the postal code, typed or set by EncontraCEP, drops the stored lookup code, so
    ''' txtContadorCEP is non-empty only right after a successful lookup.
    ''' </summary>
    Private Sub txtCEP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCEP.TextChanged
        Try
            txtContadorCEP.Text = ""
        Catch ex As Exception
        End Try
    End Sub
#End Region


End Class
