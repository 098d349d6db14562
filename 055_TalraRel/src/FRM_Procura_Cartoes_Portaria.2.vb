' A search screen for generated cards lists the cards matching a typed number or text in two
' grids: GridControl2 from the Procura_Cartoes procedures and GridControl1 from the
' Procura_Cartoes_Pagos ones. It also shows card totals, refreshed on load, after each operation
' and on every Timer1 tick. Operations from the pop-up menu or the Delete key go through
' EscolheOperacao. EscolheOperacao first copies the focused GridView2 row into the arz fields
' through SelectRow. It then runs the chosen screen, may reprint the card, and reloads the grids
' and totals. Results of UsarCLS lookups come back through its shared Retorno1 to Retorno6 fields,
' which are read straight after each call.
Imports DevExpress.Utils
Imports DevExpress.Tutorials
Imports DevExpress.XtraEditors.Repository

Partial Public Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' When FrmLoad reports failure, the form closes before it is shown. Exceptions raised here are
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns False only if an exception is caught or FrmTotaliza fails. In that case Timer1 and
    ''' the FrmLoading flag stay off, and the Load handler closes the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim Rst As Boolean = False
        Try
            ' These two values are set first, so errors reported through UsarCLS are tagged with
            ' this screen and program while the form is open.
            UsarCLS.FormularioProgramaErro = "Procura Cartões Portaria"
            UsarCLS.ExeProgramaErro = "TalraRel"

            '------------------------------------------------------------------------
            PbarraOperador.Text = UsarCLS.ConfigUsuarioNomeProvisorio
            PbarraOperador.Tag = UsarCLS.ConfigUsuarioCodigoProvisorio
            '------------------------------------------------------------------------

            FrmErase()
            ' Index 0 is the card-number criterion; FiltraGrade and
            ' cbCriterioBusca_SelectionChangeCommitted treat every other index as free text.
            cbCriterioBusca.SelectedIndex = 0
            '------------------------------------------------------------------------
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing
            '------------------------------------------------------------------------
            If UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes = False Then
                ' Each pair of branches below enables a menu entry with its shortcut or disables
                ' it, according to a configuration flag. The prepaid flag controls four entries at
                ' once.
                BloqueiaMenu(PbMenuGerarCartoes)
            Else
                DesbloqueiaMenu(PbMenuGerarCartoes, Shortcut.F11)
            End If
            '------------------------------------------------------------------------
            If UsarCLS.Config_Cartao_Pre_Pago = False Then
                BloqueiaMenu(PbMenuCartaoPrePago)
                BloqueiaMenu(PbMenuConsultaSaldo)
                BloqueiaMenu(PbMenuLancaCredito)
                BloqueiaMenu(PbMenuAbaterProdutoCartao)
            Else
                DesbloqueiaMenu(PbMenuCartaoPrePago, Shortcut.None)
                DesbloqueiaMenu(PbMenuConsultaSaldo, Shortcut.CtrlI)
                DesbloqueiaMenu(PbMenuLancaCredito, Shortcut.CtrlC)
                DesbloqueiaMenu(PbMenuAbaterProdutoCartao, Shortcut.CtrlP)
            End If
            If FrmTotaliza() = False Then
                Rst = False
                Exit Function
            End If
            ' The timer starts only after the first totals load succeeds. FrmLoading asks the
            ' Paint handler to move focus to the search box once.
            Timer1.Enabled = True
            FrmLoading = True
            Rst = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Rst
    End Function

    ''' <summary>
    ''' A DBNull in the Bloqueado column is written back into the row as False. Later reads of that
    ''' cell then get a Boolean instead of DBNull.
    ''' </summary>
    Private Sub GridView2_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView2.RowCellStyle
        Try
            Dim Val_2 As Object = GridView2.GetRowCellValue(e.RowHandle, e.Column)
            If e.Column.FieldName = "Bloqueado" Then
                If IsDBNull(Val_2) Then
                    GridView2.SetRowCellValue(e.RowHandle, e.Column, False)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' SelectRow calls this first, so a failed selection leaves all three arz fields at Nullo
    ''' rather than holding the previous card.
    ''' </summary>
    Private Sub RowErase()
        Try
            arzCartao = Nullo
            arzCliente = Nullo
            arzLojaCliente = Nullo
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmErase()
        Try
            txtDigiteAqui.Text = Nullo
            txtTotalCartoes.Text = Nullo
            txtMulheres.Text = Nullo
            txtMulheresSC.Text = Nullo
            txtHomens.Text = Nullo
            txtHomensSC.Text = Nullo
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With text in the search box, the call is handed to FiltraGrade and True is returned whatever
    ''' the filter finds. With an empty box, both full-load procedures run with no confirmation
    ''' prompt. Exibe only controls the "no records" message.
    ''' </summary>
    Private Function GridLoad(ByVal Exibe As Boolean) As Boolean
        Dim Rst As Boolean = False
        Try
            If txtDigiteAqui.Text <> "" Then
                FiltraGrade(Exibe)
                Rst = True
                Exit Function
            End If
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, "Execute Procura_Cartoes_Carrega_Grade", False) = False Then
                Rst = False
                Exit Function
            End If
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl1, "Execute Procura_Cartoes_Pagos_Carrega_Grade", False) = False Then
                Rst = False
                Exit Function
            End If
            ' The "no records" case needs both grids to be empty. It returns False with focus back
            ' on the search box.
            If GridView2.RowCount = 0 And GridView1.RowCount = 0 Then
                If Exibe = True Then MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                LimpaeFoco(txtDigiteAqui, False)
                Exit Function
            End If
            LimpaeFoco(GridControl2, False)
            Rst = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Rst
    End Function

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            ' Delete in the unpaid grid goes through the same path as the Eliminar menu entry, so
            ' it acts on GridView2's focused row.
            If e.KeyCode = Keys.Delete Then
                EscolheOperacao("Eliminar")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Procura_Cartoes_Portaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form only while the Fim menu entry is enabled.
            If e.KeyCode = Keys.Escape And PbMenuFim.Enabled = True Then
                e.Handled = False
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Procura_Cartoes_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The form is maximized again on every repaint. The focus step below runs only on the
            ' first paint after a successful FrmLoad, because it clears the flag.
            Me.WindowState = FormWindowState.Maximized
            If FrmLoading = True Then
                LimpaeFoco(txtDigiteAqui, False)
                FrmLoading = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFiltrar.Click
        Try
            FiltraGrade(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDigiteAqui_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDigiteAqui.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade(True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The confirmation comes first. If GridLoad is reached with an empty box it loads everything
    ''' without asking again; if text is still in the box it goes through FiltraGrade.
    ''' </summary>
    Private Sub btTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTodos.Click
        Try
            If MsgBox("Carregar todos os cartões ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                LimpaeFoco(txtDigiteAqui, True)
                GridLoad(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one call for each grid. Both procedures get the same three arguments: the combo's
    ''' display text, the search value and a Boolean. For example, with a text criterion and "ana"
    ''' typed, the value becomes "%ana%" and the flag is True. With the card-number criterion, the
    ''' number is sent as is and the flag is False.
    ''' </summary>
    Private Function FiltraGrade(ByVal Exibe As Boolean) As Boolean
        Dim Rst As Boolean = False
        ' FrmEvento runs before the Try block, so an exception it throws is not caught here.
        FrmEvento()
        Try
            Dim stSQL As String
            Dim stSQL_Pagos As String
            If txtDigiteAqui.Text <> "" Then
                If cbCriterioBusca.SelectedIndex = 0 Then
                    stSQL = "Execute Procura_Cartoes_Filtra_Grade "
                    stSQL = stSQL & crtTexto(cbCriterioBusca.Text)
                    stSQL = stSQL & "," & crtNumero(txtDigiteAqui.Text)
                    stSQL = stSQL & "," & crtBooleano(False)
                    stSQL_Pagos = "Execute Procura_Cartoes_Pagos_Filtra_Grade "
                    stSQL_Pagos = stSQL_Pagos & crtTexto(cbCriterioBusca.Text)
                    stSQL_Pagos = stSQL_Pagos & "," & crtNumero(txtDigiteAqui.Text)
                    stSQL_Pagos = stSQL_Pagos & "," & crtBooleano(False)
                Else
                    stSQL = "Execute Procura_Cartoes_Filtra_Grade "
                    stSQL = stSQL & crtTexto(cbCriterioBusca.Text)
                    stSQL = stSQL & "," & crtTexto("%" & txtDigiteAqui.Text & "%")
                    stSQL = stSQL & "," & crtBooleano(True)
                    stSQL_Pagos = "Execute Procura_Cartoes_Pagos_Filtra_Grade "
                    stSQL_Pagos = stSQL_Pagos & crtTexto(cbCriterioBusca.Text)
                    stSQL_Pagos = stSQL_Pagos & "," & crtTexto("%" & txtDigiteAqui.Text & "%")
                    stSQL_Pagos = stSQL_Pagos & "," & crtBooleano(True)
                End If
            Else
                ' An empty search box means a full load, but only after the user confirms.
                ' Answering No returns False and leaves both grids unchanged.
                If MsgBox("Carregar todos os cartões ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    Rst = False
                    Exit Function
                End If
                stSQL = "Execute Procura_Cartoes_Carrega_Grade"
                stSQL_Pagos = "Execute Procura_Cartoes_Pagos_Carrega_Grade"
            End If
            ' GridControl2 is filled before GridControl1. If the first load fails, the second grid
            ' keeps its old rows.
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, stSQL, False) = False Then
                Rst = False
                Exit Function
            End If
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl1, stSQL_Pagos, False) = False Then
                Rst = False
                Exit Function
            End If
            If GridView2.RowCount = 0 And GridView1.RowCount = 0 Then
                If Exibe = True Then MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                LimpaeFoco(txtDigiteAqui, False)
                Exit Function
            End If
            LimpaeFoco(GridControl2, False)
            Rst = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Rst
    End Function

    ''' <summary>
    ''' Runs only when the user commits a change in the list. Code that sets SelectedIndex must
    ''' apply these same settings itself, as EscolheOperacao does.
    ''' </summary>
    Private Sub cbCriterioBusca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCriterioBusca.SelectionChangeCommitted
        Try
            Select Case cbCriterioBusca.SelectedIndex
                Case 0
                    txtDigiteAqui.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
                    ' Eight characters fit the card-number criterion. Text criteria allow up to
                    ' 50.
                    txtDigiteAqui.MaxLength = 8
                    LimpaeFoco(txtDigiteAqui, True)
                Case Else
                    txtDigiteAqui.Formatacao = Controles.TextoNumerico.TipoFormatacao.Todos
                    txtDigiteAqui.MaxLength = 50
                    LimpaeFoco(txtDigiteAqui, True)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when GridView2 has data rows, a data row (non-negative handle) is focused,
    ''' and its Cartão cell shows a non-empty value. Values are taken as display text, so arzCartao
    ''' holds the text shown in the grid.
    ''' </summary>
    Private Function SelectRow() As Boolean
        Dim Rst As Boolean = False
        RowErase()
        Try

            If GridView2.DataRowCount <= 0 Then
                Rst = False
                Exit Function
            End If
            If GridView2.FocusedRowHandle < 0 Then
                Rst = False
                Exit Function
            End If
            '------------------------------------------------------------------------------------------------------------
            arzCartao = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Cartão")
            arzCliente = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Cliente")
            arzLojaCliente = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Loja Cliente")
            If arzCartao = "" Then
                Rst = False
                Exit Function
            End If
            '------------------------------------------------------------------------------------------------------------
            Rst = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Rst
    End Function


#Region " Menu Pop Up "

    Private Sub PbMenuElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuElimina.Click
        Try
            EscolheOperacao("Eliminar")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuMudarSexo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMudarSexo.Click
        Try
            EscolheOperacao("Mudar Sexo")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuBloquear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuBloquear.Click
        Try
            EscolheOperacao("Bloquear")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuMudarConsumacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMudarConsumacao.Click
        Try
            EscolheOperacao("Mudar Consumo")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuTirarConsumacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTirarConsumacao.Click
        Try
            EscolheOperacao("Tirar Consumo")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuLimite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLimite.Click
        Try
            EscolheOperacao("Mudar Limite")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TelaTP is matched without regard to case. Each branch runs its screen with arzCartao and
    ''' stops with False if that screen reports failure, so no refresh happens then. After a
    ''' successful screen, the grids and totals are reloaded and focus returns to the search box.
    ''' </summary>
    Private Function EscolheOperacao(ByVal TelaTP As String) As Boolean
        Dim Rst As Boolean = False
        Dim bAfterRefresh As Boolean = True
        Try
            ' Every operation needs a valid focused row in GridView2. Without one, the method
            ' returns False with no message.
            If SelectRow() = False Then
                Rst = False
                Exit Function
            End If
            If LCase(TelaTP) = "eliminar" Then
                If TelaEliminaCartao(arzCartao) = False Then
                    Rst = False
                    Exit Function
                End If
            End If
            If LCase(TelaTP) = "mudar sexo" Then
                If TelaMudaSexo(arzCartao) = False Then
                    Rst = False
                    Exit Function
                End If
            End If
            If LCase(TelaTP) = "bloquear" Then
                If TelaBloquearCartao(arzCartao) = False Then
                    Rst = False
                    Exit Function
                End If
            End If
            If LCase(TelaTP) = "mudar consumo" Then
                ' The same screen handles two operations; False here selects the consumption
                ' change, and True under "mudar limite" selects the limit change.
                If TelaMudaLimiteConsumacao(arzCartao, False) = False Then
                    Rst = False
                    Exit Function
                End If
            End If
            If LCase(TelaTP) = "tirar consumo" Then
                ' The Consumação cell is read from the focused GridView2 row. A card that already
                ' has none gets a warning, and the method returns False with no refresh.
                If GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Consumação") = False Then
                    MsgBox("Este cartão ja esta sem consumação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                Else
                    If TelaTiraConsumacao(arzCartao) = False Then
                        Rst = False
                        Exit Function
                    End If
                End If
            End If
            If LCase(TelaTP) = "mudar limite" Then
                If TelaMudaLimiteConsumacao(arzCartao, True) = False Then
                    Rst = False
                    Exit Function
                End If
            End If

            ' Only these three operations can reprint the card. The reprint happens when the
            ' Imprime key in the Cadastro Portaria section of the config file reads "1"; the
            ' default passed is "0".
            If LCase(TelaTP) = "mudar sexo" Or _
               LCase(TelaTP) = "mudar consumo" Or _
               LCase(TelaTP) = "tirar consumo" Then
                If UsarCLS.CampoRetornoINI("Cadastro Portaria", "Imprime", "0", UsarCLS.arqConfig) = "1" Then
                    ' The condition on M.[Preço] sits in the join, so a card with no movement of
                    ' non-zero price still gives a row. ProcuraCampoBD5 fills Retorno1 to
                    ' Retorno3 with name, spend and price, and ZebraImprimeCartao reads them right
                    ' away. Any call placed between the two can overwrite them.
                    If UsarCLS.ProcuraCampoBD5("Nome Cliente", "Valor Consumação", "Preço", "", "", _
                                               UsarCLS.ConexaoDados, "SELECT G.[Nome Cliente], G.[Valor Consumação], M.[Preço] FROM [Cartoes Gerados] G LEFT OUTER JOIN [Movimentação] M ON G.[Cartão] = M.[Mesa] AND M.[Preço] <> 0 WHERE G.[Cartão] = " & crtNumero(arzCartao) & " ORDER BY M.[Data/Hora]", False) = False Then
                        Rst = False
                        Exit Function
                    End If
                    If UsarCLS.ZebraImprimeCartao(UsarCLS.ConexaoDados, "CODIGO BARRAS", UsarCLS.arqConfig, _
                                                  UsarCLS.Retorno1, UsarCLS.Retorno2, UsarCLS.Retorno3, _
                                                  arzCartao, Now, UsarCLS.ConfigUsuarioNome) = False Then
                        Rst = False
                        Exit Function
                    End If
                End If
            End If
            ' After a deletion, the refresh reuses whatever is in the search box and passes Exibe
            ' as False, so an empty result raises no "no records" message. Every other operation
            ' reloads the edited card by number with the message enabled.
            If LCase(TelaTP) = "eliminar" Then
                bAfterRefresh = False
            Else
                ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the
                ' box's format and MaxLength are set here as well. The edited card is then reloaded
                ' by its number.
                cbCriterioBusca.SelectedIndex = 0
                txtDigiteAqui.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
                txtDigiteAqui.MaxLength = 8
                txtDigiteAqui.Text = arzCartao
            End If

            If GridLoad(bAfterRefresh) = False Then
                Rst = False
                Exit Function
            End If
            If FrmTotaliza() = False Then
                Rst = False
                Exit Function
            End If
            ' After a deletion under the card-number criterion, LimpaeFoco is called with True
            ' rather than False, and the method returns True.
            If LCase(TelaTP) = "eliminar" And cbCriterioBusca.SelectedIndex = 0 Then
                LimpaeFoco(txtDigiteAqui, True)
                Rst = True
                Exit Function
            End If
            LimpaeFoco(txtDigiteAqui, False)
            Rst = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Rst
    End Function


#End Region

    ''' <summary>
    ''' Calls Procura_Cartoes_Totais with the portaria-registration flag and reads its six named
    ''' columns in order through Retorno1 to Retorno6, one per text box. The reads must follow the
    ''' lookup directly, since those shared fields hold whatever the last UsarCLS lookup left there.
    ''' </summary>
    Private Function FrmTotaliza() As Boolean
        Dim Rst As Boolean = False
        Try
            If UsarCLS.ProcuraCampos("Total", "Mulheres", "Mulheres Sem Consumação", "Homens", "Homens Sem Consumação", "Pagos", _
                                  "", "", "", "", UsarCLS.ConexaoDados, "Execute Procura_Cartoes_Totais " & crtBooleano(UsarCLS.Config_Cartao_Cadastro_Portaria), False) = False Then
                Rst = True
                Exit Function
            End If
            txtTotalCartoes.Text = UsarCLS.Retorno1
            txtMulheres.Text = UsarCLS.Retorno2
            txtMulheresSC.Text = UsarCLS.Retorno3
            txtHomens.Text = UsarCLS.Retorno4
            txtHomensSC.Text = UsarCLS.Retorno5
            txtPagos.Text = UsarCLS.Retorno6
            Rst = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Rst
    End Function

    ''' <summary>
    ''' Focus returns to the search box in Finally, so it happens even when TelaIntervaloCartao
    ''' throws.
    ''' </summary>
    Private Sub PbMenuGerarCartoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGerarCartoes.Click
        Try
            TelaIntervaloCartao()
        Catch ex As Exception
        Finally
            LimpaeFoco(txtDigiteAqui, True)
        End Try
    End Sub

    Private Sub PbMenuImprimirCadastrados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimirCadastrados.Click
        Try
            ImprimeLista()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tipo 0 prints every generated card, and Tipo 1 only those registered at the portaria. The
    ''' question is asked only when both portaria registration and card generation are configured;
    ''' otherwise Tipo stays 0. Cancel stops without printing.
    ''' </summary>
    Private Sub ImprimeLista()
        Try
            Dim Tipo As Integer = 0
            If UsarCLS.Config_Cartao_Cadastro_Portaria And UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes Then
                Dim Aux As String = MsgBox("Imprimir apenas cartões registrados na portaria ?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, UsarCLS.paf_nome)
                If Aux = MsgBoxResult.Cancel Then
                    LimpaeFoco(txtDigiteAqui, False)
                    Exit Sub
                Else
                    If Aux = MsgBoxResult.Yes Then
                        Tipo = 1 'Apenas Cadastrados
                    End If
                End If
            End If
            ' The listing is printed through the "CAIXA" setting. Focus goes back to the search
            ' box whether printing succeeds or fails.
            If UsarCLS.PrintCartoesGerados(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, UsarCLS.FrmVenda, Tipo) = False Then
                LimpaeFoco(txtDigiteAqui, False)
                Exit Sub
            End If
            LimpaeFoco(txtDigiteAqui, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick refreshes the total boxes. Any exception is swallowed, and so is a False result
    ''' from FrmTotaliza.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Try
            FrmTotaliza()
        Catch ex As Exception
        End Try
    End Sub

End Class
