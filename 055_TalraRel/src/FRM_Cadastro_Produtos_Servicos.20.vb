' Handles a product and service registration form: its menu buttons, Enter-key navigation between
' fields, and the lookup shortcuts for units. Many Enter handlers follow the same sequence: expand
' the target Outlook panel, call the form event helper, move focus to that panel's first field,
' call the helper again, then collapse a panel. The shared flag gravando picks between
' BotaoInserir and BotaoGravar, and it also gates the duplicate-code check. usarcls.TemWEB
' switches some paths between local and web behaviour. Most handlers swallow exceptions silently,
' so a failure leaves the form as it was with no message.
#Region "Imports"

Imports System.Data.SqlClient
Imports ClassesSelleRioNet
Imports TalraRel.SelleRioNet.FuncoesDados

#End Region

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Botões"
#Region "Menu"

    ''' <summary>
    ''' Recomputes composite costs through AtulizaCustoComposicao(True). On success, a local setup
    ''' reloads the product in the focused row of GridView2. A web setup instead clears GridControl2
    ''' and empties the form.
    ''' </summary>
    Private Sub PbMenuAtualizaCustoCompostos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuAtualizaCustoCompostos.Click

        Try
            ' Disabling the form blocks input while costs are recalculated, and the Finally block
            ' enables it again even when an exception is swallowed.
            Me.Enabled = False

            If AtulizaCustoComposicao(True) Then
                If Not usarCls.TemWEB Then
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Produto"), False)
                Else
                    GridControl2.DataSource = Nothing
                    FrmErase()
                End If
            End If
        Catch ex As Exception
        Finally
            Me.Enabled = True
        End Try

    End Sub

#End Region
#End Region

#Region "Procedimentos de Formulário"

#Region "KeyDown"

    ''' <summary>
    ''' Checks the code for duplicates on Enter, but only when a new record is being inserted and
    ''' the setup is not web-based, so edits and web mode skip it. When the code already exists, the
    ''' field is cleared and refocused and the handler stops.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                If txtCodigoProduto.Text <> "" AndAlso (gravando = True And Not usarcls.TemWEB) Then
                    ' The stored procedure call is built as one string from the formatted product
                    ' code and the store configuration, with the two values separated by a comma.
                    If usarcls.VerificaCodigoRepetido(usarcls.conexaodados, "Código Produto", "Execute Produtos_Verifica_Codigo_Existente " & Formata_Numerico_Dados(txtCodigoProduto.Text) & "," & FuncoesDados.Formata_Numerico_Dados(usarcls.ConfigLoja)) Then
                        LimpaeFoco(txtCodigoProduto, True)
                        Exit Sub
                    End If
                End If

            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Emptying the product code unbinds the composition and additional grids, so rows from the
    ''' previous product are not shown for a blank code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            If txtCodigoProduto.Text = "" Then
                gcComposicao.DataSource = Nothing
                gcAdicional.DataSource = Nothing
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enter goes to the promotion checkbox when FuncoesDados.ComPromo is set, and otherwise to the
    ''' happy hour checkbox. Both branches expand OutlookPanelEntrega first and then collapse a
    ''' different panel.
    ''' </summary>
    Private Sub txtTempoEntregaAdicional_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTempoEntregaAdicional.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                If FuncoesDados.ComPromo Then
                    Me.OutlookPanelEntrega.Collapsed = False
                    FuncoesDados.frmEvento()
                    FuncoesDados.LimpaeFoco(Me.chkPromoHabilitado, False)
                    FuncoesDados.frmEvento()
                    Me.otlpnlPromocao.Collapsed = True
                Else
                    Me.OutlookPanelEntrega.Collapsed = False
                    FuncoesDados.frmEvento()
                    FuncoesDados.LimpaeFoco(Me.chkProdutoHappyHour, False)
                    FuncoesDados.frmEvento()
                    Me.OutlookPanelHappyHour.Collapsed = True
                End If

            End If

        Catch exx As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The last happy hour field saves the record on Enter: it inserts while gravando is set and
    ''' updates otherwise. Setting e.Handled to False leaves the key for any further processing.
    ''' </summary>
    Private Sub txtCodigoHappyHour_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoHappyHour.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If gravando Then
                    Me.BotaoInserir()
                    e.Handled = False
                Else
                    Me.BotaoGravar()
                    e.Handled = False
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Keeps the preview label in step with the text box on every keystroke by passing the text
    ''' through TextoPrimeiraUPPER.
    ''' </summary>
    Private Sub txtTextoPocket_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTextoPocket.TextChanged

        Try
            Me.lblPrdPocket.Text = usarcls.TextoPrimeiraUPPER(txtTextoPocket.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter moves from the pocket text to the purchase CFOP field, using the same panel sequence
    ''' as the other handlers.
    ''' </summary>
    Private Sub txtTextoPocket_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTextoPocket.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                Me.OutlookPanelPocket.Collapsed = False
                FuncoesDados.frmEvento()
                Me.txtCfopCompra.Focus()
                FuncoesDados.frmEvento()
                Me.OutlookPanelSintegra.Collapsed = True

            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' On Enter, the discount points field is filled with "0,00" through PreencheComValorPadrao
    ''' before the key passes on.
    ''' </summary>
    Private Sub txtPontoDesconto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPontoDesconto.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtPontoDesconto, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter on the NCM field moves focus to txtSetor after expanding the fiscal panel, then
    ''' collapses the scale panel.
    ''' </summary>
    Private Sub txtNCM_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCM.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                Me.OutlookPanelFiscal.Collapsed = False
                FuncoesDados.frmEvento()
                FuncoesDados.LimpaeFoco(txtSetor, False)
                FuncoesDados.frmEvento()
                Me.OutlookPanelBalanca.Collapsed = True

            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Botao Clicks"

#Region "Menus"

    Private Sub PbMenuAdicional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuAdicional.Click

        Try
            TelaEspecial()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the special registration screen reports failure, or when reloading the
    ''' current product fails. The reload runs only when a product code is present. Any exception is
    ''' shown in a message box and the function returns False.
    ''' </summary>
    Private Function TelaEspecial() As Boolean

        Dim rst As Boolean = False

        Try
            If FuncoesDados.TelaCadastroEspecial(txtCodigoProduto.Text) = False Then Return False

            If txtCodigoProduto.Text <> "" Then
                If SelecionaRegistro(txtCodigoProduto.Text, False) = False Then Return False
            End If
            rst = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return rst

    End Function

    Private Sub PbMenuOrdenarTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOrdenarTouch.Click

        Try
            TelaOrdenacao()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the touch ordering screen reports success. Otherwise, and after a
    ''' displayed exception, rst is still False.
    ''' </summary>
    Private Function TelaOrdenacao() As Boolean

        Dim rst As Boolean = False

        Try

            If TelaOrdenacaoProdutos(False, usarcls.TemWEB) Then Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return rst

    End Function

#End Region

#Region "ShortCut"

#Region "Geral"

    ''' <summary>
    ''' Enter on the purchase tax combo jumps straight to txtPlano2.
    ''' </summary>
    Private Sub cbTributoCompra_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTributoCompra.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.LimpaeFoco(txtPlano2, False)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each change to txtPlano1 clears txtPlano2 unless LimpaPlano2 was set to False beforehand.
    ''' Because the flag is reset to True here, setting it to False skips the clearing for exactly
    ''' one change.
    ''' </summary>
    Private Sub txtPlano1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlano1.TextChanged

        Try
            If LimpaPlano2 Then
                EmBranco(txtPlano2)
            End If
            LimpaPlano2 = True
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Leaves the promotion section for the happy hour checkbox, expanding otlpnlPromocao before
    ''' focusing and collapsing the happy hour panel.
    ''' </summary>
    Private Sub chkPromoPercentual_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkPromoPercentual.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                Me.otlpnlPromocao.Collapsed = False
                FuncoesDados.FrmEvento()
                FuncoesDados.LimpaeFoco(Me.chkProdutoHappyHour, False)
                FuncoesDados.FrmEvento()
                Me.OutlookPanelHappyHour.Collapsed = True

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter on the last additional checkbox moves focus to the pocket text field.
    ''' </summary>
    Private Sub chkNaoVenderAdicional_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNaoVenderAdicional.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then

                Me.OutlookPanelTouch.Collapsed = False
                FuncoesDados.FrmEvento()
                FuncoesDados.LimpaeFoco(Me.txtTextoPocket, False)
                FuncoesDados.FrmEvento()
                Me.OutlookPanelPocket.Collapsed = True

            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Estoque"

    ''' <summary>
    ''' Builds the message box style for Yes/No questions. A config value of "S" keeps Yes as the
    ''' default button, and any other value adds DefaultButton2 so No is the default. After a
    ''' displayed exception, no Return runs, so the Integer result is 0.
    ''' </summary>
    Private Function MsgDefault() As Integer

        Try
            If FuncoesDados.ReadConfig("Produto", "S/N", "S", usarcls.arqConfig) = "S" Then Return MsgBoxStyle.YesNo + MsgBoxStyle.Question Else Return MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#Region "Unidade"

    ''' <summary>
    ''' Enter on an empty field or F2 at any time opens the unit picker for txtUnidadeVenda.
    ''' Backspace clears the whole field instead of one character. This handler has no Try block.
    ''' </summary>
    Private Sub txtUnidadeVenda_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnidadeVenda.KeyDown

        If e.KeyCode = Keys.Enter And txtUnidadeVenda.Text = "" Then
            FuncoesDados.TelaEscolheItem("Unidade", txtUnidadeVenda, "")
            e.Handled = False
            Exit Sub
        End If

        If e.KeyCode = Keys.F2 Then
            FuncoesDados.TelaEscolheItem("Unidade", txtUnidadeVenda, "")
            e.Handled = False
            Exit Sub
        End If

        If e.KeyCode = Keys.Back Then
            txtUnidadeVenda.Text = ""
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' On Enter with an empty purchase unit, the sale unit is copied only when the conversion
    ''' factor text is exactly "1" and a sale unit exists. Otherwise the unit picker opens. F2
    ''' always opens the picker, and Backspace clears the field.
    ''' </summary>
    Private Sub txtUnidadeCompra_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnidadeCompra.KeyDown

        If e.KeyCode = Keys.Enter Then

            If txtUnidadeCompra.Text = "" Then
                If txtFator.Text = "1" And txtUnidadeVenda.Text <> "" Then
                    txtUnidadeCompra.Text = txtUnidadeVenda.Text
                    Util.Formulario.evento()
                Else
                    FuncoesDados.TelaEscolheItem("Unidade", txtUnidadeCompra, "")
                    e.Handled = False
                    Exit Sub
                End If
            End If

            e.Handled = False

            Exit Sub
        End If

        If e.KeyCode = Keys.F2 Then
            FuncoesDados.TelaEscolheItem("Unidade", txtUnidadeCompra, "")
            e.Handled = False
            Exit Sub
        End If

        If e.KeyCode = Keys.Back Then
            txtUnidadeCompra.Text = ""
            Exit Sub
        End If

    End Sub

#End Region

#Region "Quantidade"

    ''' <summary>
    ''' When finaliza is set, Enter on the minimum quantity saves the record, inserting or updating
    ''' by gravando. Otherwise an empty value defaults to "0" and focus moves into the stock panel's
    ''' maximum sale quantity field.
    ''' </summary>
    Private Sub txtQuantidadeMinima_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantidadeMinima.KeyDown

        If e.KeyCode = Keys.Enter Then
            If finaliza Then
                If gravando Then
                    Me.BotaoInserir()
                Else
                    Me.BotaoGravar()
                End If
            Else
                FuncoesDados.PreencheComValorPadrao(txtQuantidadeMinima, "0")

                OutlookPanelEstoque.Collapsed = False
                Util.Formulario.evento()
                LimpaeFoco(txtQuantidadeMaximaVenda, False)
                Util.Formulario.evento()
                OutlookPanelGeral.Collapsed = True
            End If

            e.Handled = False

            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Enter on this field moves focus to the marketing checkbox in the integration panel, then
    ''' collapses the delivery panel.
    ''' </summary>
    Private Sub txtLinhaWisr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLinhaWisr.KeyDown
        If e.KeyCode = Keys.Enter Then
            OutlookPanelIntegracao.Collapsed = False
            Util.Formulario.evento()
            LimpaeFoco(chkProdutoMarkentig, False)
            Util.Formulario.evento()
            OutlookPanelEntrega.Collapsed = True
            Exit Sub
        End If
    End Sub

#End Region
#End Region
#End Region
#End Region
#End Region

End Class
