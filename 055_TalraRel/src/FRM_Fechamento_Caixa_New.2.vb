' Loads the cash-register closing form. It clears the fields, fills in the opening data of the
' open register, and checks that the most recent opening belongs to this register number and this
' machine. It then builds the payment grid: it starts from [Caixa Local] totals grouped by payment
' type, adds an ASSINADA row, subtracts SANGRIA DINHEIRO and withdrawal amounts from matching
' rows, and adds one RETIRADA row per withdrawn type. abre returns False when a check or a loading
' step fails, and the Load handler then closes the form. The lookups share the UsarCLS.Retorno
' fields, so each step copies what it needs before the next lookup reuses them. monta separately
' sizes and styles the form for touch or keyboard use.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports TalraRel.FuncoesDados
Imports Util
Imports Controles

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The form closes from inside Load when abre does not return True, so a register that is not
    ''' open, or that was opened on another register or machine, never reaches the closing screen.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If (abre() = False) Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Function abre() As Boolean
        ' Starts as False so that every early Exit Function reports failure, including the ones
        ' after the mismatch messages and in the Catch block; only reaching the end sets True.
        abre = False

        ' Order matters here. fechamentoCarrega copies UsarCLS.Retorno1, Retorno2, Retorno4 and
        ' Retorno5 into text boxes, and the CampoOptional lookup then reuses Retorno1 and Retorno2
        ' for the register number and machine name of the latest [Abertura Caixa] row.
        Try

            'limpa os campos   
            limpa()

            'carrega
            If Not fechamentoCarrega() Then abre = False : Exit Function

            'verifica o caixa
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDadosLocal, "SELECT [Nº Caixa], [Nome Caixa] FROM [Abertura Caixa] ORDER BY [Data/Hora Abertura] DESC", False, True, "Nº Caixa", "Nome Caixa") Then abre = False : Exit Function

            'compara o caixa
            If c_double(UsarCLS.Retorno1) <> c_double(UsarCLS.CaixaNumero) Then
                ' The register numbers are compared as numbers through c_double rather than as
                ' text. On a mismatch the message names the register and machine where the latest
                ' opening was made.
                MsgBox("Este caixa não foi aberto, portanto, o fechamento deve ser feito no caixa: " & UsarCLS.Retorno1 & " máquina: " & UsarCLS.Retorno2, MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            'verificando o pc
            If UCase(UsarCLS.Retorno2) <> UCase(UsarCLS.ConsultaNomePC()) Then
                ' Machine names are compared in upper case, so a difference only in letter case
                ' still passes. A mismatch shows the same message as the register check and leaves
                ' abre False.
                MsgBox("Este caixa não foi aberto, portanto, o fechamento deve ser feito no caixa: " & UsarCLS.Retorno1 & " máquina: " & UsarCLS.Retorno2, MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            'carrega e linha
            If Not pagamentoCarrega() Then abre = False : Exit Function

            ' pagamentoCarrega runs only after both checks pass, so the grid is never filled for a
            ' register that must be closed elsewhere.
            abre = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Returns False with a message when abertoCaixa reports no open register. Otherwise it copies
    ''' the opening operator, opening time, change amount and period from the Retorno fields left by
    ''' that call, and stamps the closing time with the current clock.
    ''' </summary>
    Private Function fechamentoCarrega() As Boolean

        fechamentoCarrega = False

        Try

            'Se tiver o caixa aberto e logado neste control, carrega normalmente o caixa
            If Not (UsarCLS.abertoCaixa(UsarCLS.ConexaoDadosLocal)) Then
                MsgBox("O caixa nao foi aberto, este aplicativo será encerrado, abra o caixa normalmente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If


            txtOperadorAbertura.Text = UsarCLS.Retorno1
            txtDataAbertura.Text = UsarCLS.Retorno2
            ' The closing operator is the current provisional user, which can differ from the
            ' operator who opened the register.
            txtOperadorFechamento.Text = UsarCLS.ConfigUsuarioNomeProvisorio
            txtDataFechamento.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")

            'carregando a variavel com os valores existentes            
            txtTroco.Text = FormataPreco(UsarCLS.Retorno4)
            txtPeriodo.Text = UsarCLS.Retorno5
            txtCaixa.Text = UsarCLS.CaixaNumero

            ' In touch mode the change amount is repeated in the top bar, reusing the text already
            ' formatted by FormataPreco.
            If UsarCLS.UsandoTouch Then
                PbBarraSuperior.Text = "Troco: " & txtTroco.Text
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Picks one of three layouts. Touch mode uses 800 by 600 with the on-screen keypad. Keyboard
    ''' mode with Config_Caixa_Nao_Visualiza_Fechamento set uses a narrow form with totals hidden.
    ''' Keyboard mode without that flag uses a wide form with totals shown. In every layout the two
    ''' configuration flags decide whether the F5 confirming close, the F7 one, or neither is
    ''' offered.
    ''' </summary>
    Private Function monta() As Boolean

        monta = False

        Try
            If (UsarCLS.UsandoTouch) = True Then
                Me.Size = New System.Drawing.Size(800, 600)
                PanelControl1.Size = New System.Drawing.Size(777, 504)
                PwRespostaTEF.Size = New System.Drawing.Size(632, 69)
                PwRespostaTEF.Location = New System.Drawing.Point(81, 250)
                pbar.Size = New System.Drawing.Size(600, 20)
                pbar.Location = New System.Drawing.Point(96, 288)
                PwRespostaTEF.Font = New System.Drawing.Font("Arial", 16, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                ' ColunaTotalCaixa is hidden in touch mode whatever the configuration; only the
                ' wide keyboard layout shows it.
                ColunaTotalCaixa.Visible = False
                GroupBox1.Visible = False
                GroupBox2.Visible = False
                GroupBoxTeclado_Touch.Visible = True
                cbFormaPagamento.Visible = True

                ' The counted-value column is locked against editing and focus in touch mode,
                ' while both keyboard layouts unlock it for typing in the grid.
                ColunaValorApurado.OptionsColumn.ReadOnly = True
                ColunaValorApurado.OptionsColumn.AllowEdit = False
                ColunaValorApurado.OptionsColumn.AllowFocus = False

                GridControl1.Size = New System.Drawing.Size(512, 432)
                GridControl1.Location = New System.Drawing.Point(8, 64)

                GridView2.Appearance.Row.Font = New Font("Arial", 24, FontStyle.Bold)
                GridView2.Appearance.FocusedRow.Font = New Font("Arial", 24, FontStyle.Bold)
                GridView2.Appearance.FocusedCell.Font = New Font("Arial", 24, FontStyle.Bold)
                GridView2.Appearance.HeaderPanel.Font = New Font("Arial", 16, FontStyle.Bold)
                GridView2.Appearance.FooterPanel.Font = New Font("Arial", 16, FontStyle.Bold)

                ColunaTipoPagamento.AppearanceCell.Font = New Font("Arial", 24, FontStyle.Bold)
                ColunaValorApurado.AppearanceCell.Font = New Font("Arial", 24, FontStyle.Bold)
                ColunaTipoPagamento.AppearanceHeader.Font = New Font("Arial", 16, FontStyle.Bold)
                ColunaValorApurado.AppearanceHeader.Font = New Font("Arial", 16, FontStyle.Bold)

                RepositoryItemCalcEdit2.Appearance.Font = New Font("Arial", 24, FontStyle.Bold)
                RepositoryItemCalcEdit2.AppearanceFocused.Font = New Font("Arial", 24, FontStyle.Bold)
                RepositoryItemCalcEdit2.AppearanceDropDown.Font = New Font("Arial", 24, FontStyle.Bold)

                ' Timer2 runs only in touch mode; the keyboard branch switches it off.
                Timer2.Enabled = True

                ' With the flag set, F5 is blocked. When automatic bordero fill is also allowed,
                ' F7 is enabled, the close button is 104 wide and the confirm-value button is
                ' hidden. Otherwise both menus are blocked, the close button is 208 wide and the
                ' confirm-value button is shown.
                If (UsarCLS.Config_Caixa_Nao_Visualiza_Fechamento = True) Then
                    BloqueiaMenu(PbMenuFechaConfirmando)

                    If (UsarCLS.Config_Caixa_Permitir_Preenchimento_Bordero_Automatico = True) Then
                        DesbloqueiaMenu(PbMenuFechaConfirmandoSemVisualizar, Shortcut.F7)
                        MudaTamanho(PbFecha_Touch, 104, 56)
                        MudaVisibilidade(PbFechaConfirmaValor_Touch, False)
                        PbBarraRodape.Text = "F2 - Fecha  |  F7 - Fecha Confirmando Valores"
                    Else
                        BloqueiaMenu(PbMenuFechaConfirmandoSemVisualizar)
                        MudaTamanho(PbFecha_Touch, 208, 56)
                        MudaVisibilidade(PbFechaConfirmaValor_Touch, True)
                        PbBarraRodape.Text = "F2 - Fecha"
                    End If
                Else
                    ' Without the flag, F5 is the confirming close and F7 is blocked. The footer
                    ' text lists the same keys as the enabled menus.
                    BloqueiaMenu(PbMenuFechaConfirmandoSemVisualizar)
                    DesbloqueiaMenu(PbMenuFechaConfirmando, Shortcut.F5)
                    MudaTamanho(PbFecha_Touch, 104, 56)
                    MudaVisibilidade(PbFechaConfirmaValor_Touch, False)
                    PbBarraRodape.Text = "F2 - Fecha  |  F5 - Fecha Confirmando Valores"
                End If

                ' A keypad that fails to configure makes monta return False. By then the touch
                ' sizes, fonts and Timer2 are already applied, but the centred start position is
                ' not set.
                If Not ControleTeclado1.Configura_Teclado("Valor On Line") Then
                    MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Function
                End If

            Else

                ' The narrow keyboard layout hides the expected totals and GroupBox2 and blocks
                ' F5, leaving F7 or nothing as the confirming close.
                If (UsarCLS.Config_Caixa_Nao_Visualiza_Fechamento = True) Then
                    Me.Size = New System.Drawing.Size(336, 544)
                    PanelControl1.Size = New System.Drawing.Size(312, 448)
                    PwRespostaTEF.Size = New System.Drawing.Size(296, 69)
                    PwRespostaTEF.Location = New System.Drawing.Point(16, 216)
                    PwRespostaTEF.Font = New System.Drawing.Font("Arial", 14, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    pbar.Size = New System.Drawing.Size(264, 20)
                    pbar.Location = New System.Drawing.Point(31, 256)
                    ColunaTotalCaixa.Visible = False
                    GroupBox2.Visible = False
                    BloqueiaMenu(PbMenuFechaConfirmando)
                    GridControl1.Size = New System.Drawing.Size(296, 245)

                    If (UsarCLS.Config_Caixa_Permitir_Preenchimento_Bordero_Automatico = True) Then
                        DesbloqueiaMenu(PbMenuFechaConfirmandoSemVisualizar, Shortcut.F7)
                        PbBarraRodape.Text = "F2 - Fecha  |  F7 - Fecha Confirmando Valores"
                    Else
                        BloqueiaMenu(PbMenuFechaConfirmandoSemVisualizar)
                        PbBarraRodape.Text = "F2 - Fecha"
                    End If
                Else
                    ' The wide keyboard layout shows ColunaTotalCaixa and GroupBox2, offers F5 and
                    ' blocks F7.
                    Me.Size = New System.Drawing.Size(552, 544)
                    PanelControl1.Size = New System.Drawing.Size(528, 448)
                    PwRespostaTEF.Size = New System.Drawing.Size(384, 69)
                    PwRespostaTEF.Location = New System.Drawing.Point(81, 216)
                    PwRespostaTEF.Font = New System.Drawing.Font("Arial", 16, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    pbar.Size = New System.Drawing.Size(352, 20)
                    pbar.Location = New System.Drawing.Point(96, 256)
                    ColunaTotalCaixa.Visible = True
                    GroupBox2.Visible = True
                    BloqueiaMenu(PbMenuFechaConfirmandoSemVisualizar)
                    DesbloqueiaMenu(PbMenuFechaConfirmando, Shortcut.F5)
                    GridControl1.Size = New System.Drawing.Size(512, 245)
                    PbBarraRodape.Text = "F2 - Fecha  |  F5 - Fecha Confirmando Valores"
                End If

                ' Both keyboard layouts place the payment combo and the add button at fixed
                ' positions near the bottom, with tab order 11 then 12.
                cbFormaPagamento.Visible = True
                cbFormaPagamento.Font = New System.Drawing.Font("Tahoma", 8.0!)
                cbFormaPagamento.Location = New System.Drawing.Point(8, 420)
                cbFormaPagamento.Size = New System.Drawing.Size(210, 21)
                cbFormaPagamento.TabIndex = 11

                btAdicionar.Visible = True
                btAdicionar.Location = New System.Drawing.Point(228, 419)
                btAdicionar.TabIndex = 12

                GroupBox1.Visible = True
                GroupBoxTeclado_Touch.Visible = False


                ColunaValorApurado.OptionsColumn.ReadOnly = False
                ColunaValorApurado.OptionsColumn.AllowEdit = True
                ColunaValorApurado.OptionsColumn.AllowFocus = True

                GridControl1.Location = New System.Drawing.Point(8, 168)

                GridView2.Appearance.Row.Font = New Font("Arial", 12)
                GridView2.Appearance.FocusedRow.Font = New Font("Arial", 12, FontStyle.Bold)
                GridView2.Appearance.FocusedCell.Font = New Font("Arial", 12, FontStyle.Bold)
                GridView2.Appearance.HeaderPanel.Font = New Font("Arial", 8, FontStyle.Regular)
                GridView2.Appearance.FooterPanel.Font = New Font("Arial", 9.75, FontStyle.Bold)
                ColunaTipoPagamento.AppearanceCell.Font = New Font("Arial", 12, FontStyle.Bold)
                ColunaValorApurado.AppearanceCell.Font = New Font("Arial", 12, FontStyle.Bold)
                ColunaTipoPagamento.AppearanceHeader.Font = New Font("Arial", 8, FontStyle.Regular)
                ColunaValorApurado.AppearanceHeader.Font = New Font("Arial", 8, FontStyle.Regular)

                RepositoryItemCalcEdit2.Appearance.Font = New Font("Arial", 12, FontStyle.Bold)
                RepositoryItemCalcEdit2.AppearanceFocused.Font = New Font("Arial", 12, FontStyle.Bold)
                RepositoryItemCalcEdit2.AppearanceDropDown.Font = New Font("Arial", 12, FontStyle.Bold)

                Timer2.Enabled = False
            End If

            ' Centring is shared by every layout and is set last, so it is reached only when no
            ' earlier step failed.
            Me.StartPosition = FormStartPosition.CenterScreen

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try

    End Function


    ''' <summary>
    ''' Resets every header field and FechouCaixaSucesso before loading, so a failed load leaves
    ''' blank fields and no success flag. The change box gets moeda(0) instead of an empty string.
    ''' Exceptions are caught here, so abre carries on after a failed reset.
    ''' </summary>
    Private Sub limpa()
        Try

            limpaTouch()


            lblRetornoTouch.Text = ""
            FechouCaixaSucesso = False
            txtOperadorAbertura.Text = ""
            txtDataAbertura.Text = ""
            txtOperadorFechamento.Text = ""
            txtDataFechamento.Text = ""
            txtTroco.Text = moeda(0)
            txtFechamento.Text = ""
            txtPeriodo.Text = ""
            txtCaixa.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub limpaTouch()

        Try

            ' Selecting the first payment type is skipped when the combo has no items.
            If cbFormaPagamento.Items.Count <> 0 Then
                cbFormaPagamento.SelectedIndex = 0
            End If

            chkCartaoTouch.Checked = False
            chkTicketTouch.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Builds the grid in a fixed order: the grouped [Caixa Local] rows, the combo, an ASSINADA
    ''' row, the cash sangria deduction, the per-type withdrawal deductions, then the RETIRADA rows
    ''' and the final tabelaAtualiza call.
    ''' </summary>
    Private Function pagamentoCarrega() As Boolean
        pagamentoCarrega = False

        Try

            ' Grouping by [Valor Apurado], [Cartão] and [Ticket] as well as by type means one
            ' payment type can produce several rows, and the later loops change only the first
            ' matching row. [Retirada] and [Valor Retirada] are constant false and 0 so that the
            ' grid has these columns.
            dsPgto = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDadosLocal, "SELECT [Tipo Pagamento], [Valor Apurado], SUM([Valor Total]) as [Total], [Cartão], [Ticket], CAST(0 as bit) as [Retirada], CAST(0 as money) as [Valor Retirada] FROM [Caixa Local] GROUP BY [Tipo Pagamento], [Valor Apurado], [Cartão], [Ticket]", UsarCLS.TemWEB)
            ' The grid is bound directly to this table, so the SetRowCellValue calls below write
            ' their values into dsPgto.
            GridControl1.DataSource = dsPgto.Tables(0)

            If Not pagamentoCombo() Then Exit Function

            ' SE EXISTIR CONTA ASSINADA, CONSULTAR E ADICIONAR ASSINADA À LISTA
            If UsarCLS.ProcuraCampos1("Total", UsarCLS.ConexaoDados, "SELECT SUM([Saida]) as [Total] FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & crtNumero(UsarCLS.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND [Deletado] = 0") Then
                If c_double(UsarCLS.Retorno1) <> 0 Then
                    linhaAdiciona("ASSINADA", UsarCLS.Retorno1, 0, False, False, False, 0)
                End If
            End If

            Dim indiceTotal As Integer
            ' The first DINHEIRO row has the total of every SANGRIA DINHEIRO row subtracted from it.
            ' For example, DINHEIRO 500.00 with SANGRIA DINHEIRO 120.00 becomes 380.00. Totals are
            ' read back from display text through c_double, so they depend on the grid's display
            ' format.
            For indiceTotal = 0 To GridView2.RowCount - 1
                'DESCONTO SANGRIA SE FEITA EM DINHEIRO O FECH. ESPERADO.
                If ("DINHEIRO") = GridView2.GetRowCellDisplayText(indiceTotal, "Tipo Pagamento") Then
                    Dim indiceSang As Integer

                    ' The inner loop re-reads the DINHEIRO total on each pass, so several SANGRIA
                    ' DINHEIRO rows add up: 500.00 minus 120.00 and 30.00 gives 350.00. The
                    ' SANGRIA DINHEIRO rows themselves stay in the grid.
                    For indiceSang = 0 To GridView2.RowCount - 1
                        '   A TOTAL IGUAL A TOTAL MENOS A TOTAL DA SANGRIA
                        If ("SANGRIA DINHEIRO") = GridView2.GetRowCellDisplayText(indiceSang, "Tipo Pagamento") Then
                            GridView2.SetRowCellValue(indiceTotal, "Total", c_double(GridView2.GetRowCellDisplayText(indiceTotal, "Total")) - c_double(GridView2.GetRowCellDisplayText(indiceSang, "Total")))
                        End If
                    Next
                    ' Only the first DINHEIRO row is reduced; any later DINHEIRO row from the
                    ' grouping keeps its full total.
                    Exit For
                End If
            Next


            'INSERIR NA GRID RETIRADAS DE NUMERÁRIO
            Dim dsRetiradas As New DataSet

            dsRetiradas = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDadosLocal, "SELECT [Tipo Pagamento], SUM([Valor]) as [Valor] FROM [Sangrias Local] GROUP BY [Tipo Pagamento] ORDER BY [Tipo Pagamento]", False)

            Dim indiceRet As Integer
            Dim indice As Integer

            'DESTRUINDO VALOR
            For indiceRet = 0 To dsRetiradas.Tables(0).Rows.Count - 1

                ' Rows with a null type or value are skipped both here and in the loop that adds
                ' RETIRADA rows, so both loops handle the same withdrawals.
                If Not IsDBNull(dsRetiradas.Tables(0).Rows(indiceRet).Item("Tipo Pagamento")) AndAlso Not IsDBNull(dsRetiradas.Tables(0).Rows(indiceRet).Item("Valor")) Then

                    For indice = 0 To GridView2.RowCount - 1
                        ' Each withdrawal reduces only the first grid row whose displayed type
                        ' matches it. For example, CHEQUE with a total of 300.00 and withdrawals
                        ' of 50.00 becomes 250.00, with Valor Retirada set to 50.00. A type with
                        ' no grid row is subtracted nowhere but still gets its RETIRADA row below.
                        If GridView2.GetRowCellDisplayText(indice, "Tipo Pagamento") = dsRetiradas.Tables(0).Rows(indiceRet).Item("Tipo Pagamento") Then

                            GridView2.SetRowCellValue(indice, "Total", c_double(GridView2.GetRowCellDisplayText(indice, "Total")) - c_double(dsRetiradas.Tables(0).Rows(indiceRet).Item("Valor")))

                            'PASSA O VALOR DA RETIRADA PARA EXIBIR NO FORMULÁRIO DO TOUCH
                            GridView2.SetRowCellValue(indice, "Valor Retirada", c_double(dsRetiradas.Tables(0).Rows(indiceRet).Item("Valor")))

                            Exit For
                        End If
                    Next

                End If

            Next


            'PREENCHER FORMA DE PGTO DAS RETIRADAS DE NUMERARIO
            For indiceRet = 0 To dsRetiradas.Tables(0).Rows.Count - 1

                'ADICIONA AS RETIRADAS ( "RETIRADA ", "NOME TIPO PGTO", VALOR)
                If Not IsDBNull(dsRetiradas.Tables(0).Rows(indiceRet).Item("Tipo Pagamento")) AndAlso Not IsDBNull(dsRetiradas.Tables(0).Rows(indiceRet).Item("Valor")) Then
                    ' Each withdrawn type becomes its own row, named "RETIRADA " plus the type,
                    ' with the summed value passed as both amount arguments. These rows are added
                    ' after the subtraction loop, so they are never reduced themselves.
                    linhaAdiciona("RETIRADA " & dsRetiradas.Tables(0).Rows(indiceRet).Item("Tipo Pagamento"), dsRetiradas.Tables(0).Rows(indiceRet).Item("Valor"), dsRetiradas.Tables(0).Rows(indiceRet).Item("Valor"), False, False, True, 0)
                End If

            Next

            dsRetiradas.Dispose()

            ' tabelaAtualiza runs last, after every row has been added and every total in the grid
            ' has been adjusted.
            tabelaAtualiza()

            pagamentoCarrega = True


        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Appends a row to the first table of ds, writing pagamento and codigo by position into its
    ''' first two columns, so that table needs at least two columns that accept strings. If an
    ''' assignment fails, the row is never added and the error appears only in a message box.
    ''' </summary>
    Private Sub linhaAdiciona(ByVal pagamento As String, ByVal codigo As String, ByVal ds As DataSet)
        Try

            Dim Linha As DataRow = ds.Tables(0).NewRow

            Linha(0) = pagamento
            Linha(1) = codigo

            ds.Tables(0).Rows.Add(Linha)

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub


    ' TIPO = 1 - DECIMAL, TIPO = 2 - STRING, TIPO = 3 - BOOLEAN
    Private Function adicionaColuna(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean
        ' A Tipo other than 1, 2 or 3 leaves DataType at the DataColumn default of String. A
        ' duplicate column name makes Columns.Add throw; the message is shown and False is
        ' returned with the table unchanged.
        adicionaColuna = False
        Try

            Dim Column As DataColumn
            Column = New DataColumn()

            Column.ColumnName = Coluna
            If Tipo = 1 Then
                Column.DataType = System.Type.GetType("System.Decimal")
            End If
            If Tipo = 2 Then
                Column.DataType = System.Type.GetType("System.String")
            End If
            If Tipo = 3 Then
                Column.DataType = System.Type.GetType("System.Boolean")
            End If
            Table.Columns.Add(Column)

            adicionaColuna = True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

End Class
