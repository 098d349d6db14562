' Bulk-adjusts the sale price of stock products, either by a percentage or by a fixed amount, with
' optional group, subgroup and supplier filters. On load, PageLoad resets the inputs and fills the
' three filter combos from the database; any failure closes the form. The reajust menu item calls
' ReajustaPreco, which validates the value, sets the store condition, shows a summary, asks for
' confirmation twice, builds one UPDATE on ESTOQUE and runs it. The percent/amount checkboxes are
' kept mutually exclusive by their click handlers, and ReajustaPreco picks its formula from
' ChkPercentual.
Option Explicit On
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports RenbeTia
Imports Controles
Imports RenroNex


Public Class FRM_Ajuste_Preco_Produto

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A False result means a combo could not be filled or an exception occurred, so the
            ' form closes before the user can use it.
            If PageLoad(False) = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The result starts as False so that every early exit and every caught exception reports
    ''' failure; only reaching the end returns True.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean

        PageLoad = False

        Try

            FormularioProgramaErro = "Reajuste de Preços"
            ExeProgramaErro = "Mister Chef Office"

            LimpaCampos()

            If PreencheComboBox(cbGrupo, "SELECT DISTINCT(DESCRIÇÃO) AS GRUPO FROM [GRUPO SUBGRUPO] " & _
                                   "WHERE GRUPO = 'GRUPO' ORDER BY DESCRIÇÃO", "GRUPO", "") = False Then
                ' A failed combo fill returns False, so the Load handler closes the form.
                PageLoad = False
                Exit Function
            End If


            ' Subgroups live in the same table as groups and are told apart only by the GRUPO
            ' column holding 'SUBGRUPO' instead of 'GRUPO'.
            If PreencheComboBox(cbSubgrupo, "SELECT DISTINCT(DESCRIÇÃO) AS SUBGRUPO FROM [GRUPO SUBGRUPO] " & _
                                           "WHERE GRUPO = 'SUBGRUPO' ORDER BY DESCRIÇÃO", "SUBGRUPO", "") = False Then
                PageLoad = False
                Exit Function
            End If

            If PreencheComboBox(cbFornecedor, "SELECT DISTINCT([NOME FORNECEDOR]) AS FORNECEDOR FROM [FORNECEDORES]" & _
                                           " ORDER BY [NOME FORNECEDOR]", "FORNECEDOR", "") = False Then
                PageLoad = False
                Exit Function
            End If

            ' The first entry is preselected only when the list has items, because SelectedIndex =
            ' 0 on an empty combo throws and would make PageLoad fail.
            If cbGrupo.Items.Count > 0 Then
                cbGrupo.SelectedIndex = 0
            End If

            If cbSubgrupo.Items.Count > 0 Then
                cbSubgrupo.SelectedIndex = 0
            End If

            If cbFornecedor.Items.Count > 0 Then
                cbFornecedor.SelectedIndex = 0
            End If


            PageLoad = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()

        Try

            ' The value resets to zero in percent mode; ReajustaPreco rejects zero, so the user
            ' must type a value before adjusting.
            txtReajuste.Text = FormatNumber(0, 2, , , )
            ChkPercentual.Checked = True
            chkReal.Checked = False

        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            'Finaliza a tela na tecla Esc
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try

            ' 4 and 6 match the YesNo style and the Yes result, so the form closes only when the
            ' user answers Yes.
            If MontaMsgBox("Encerrar esta tela?", 4, Config.paf_nome) = 6 Then

                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in any filter or mode control moves focus to the next control as Tab would, and the
    ''' key itself is swallowed.
    ''' </summary>
    Private Sub cbGrupo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkGrupo.KeyPress, chkFornecedor.KeyPress, chkSubgrupo.KeyPress, cbSubgrupo.KeyPress, cbGrupo.KeyPress, cbFornecedor.KeyPress, chkReal.KeyPress, ChkPercentual.KeyPress
        Try

            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the update has run; every validation failure, "No" answer or
    ''' database error returns False.
    ''' </summary>
    Private Function ReajustaPreco() As Boolean

        ReajustaPreco = False

        Try
            Dim sTextoSelect As String
            Dim sResposta As String


            If txtReajuste.Text = "" Then
                MontaMsgBox("Coloque o valor de reajuste !", 2, Config.paf_nome)
                LimpaeFoco(txtReajuste, False)
                Exit Function
            End If

            If CDbl2(txtReajuste.Text) = 0 Then
                MontaMsgBox("O valor de reajuste não pode ser zero !", 2, Config.paf_nome)
                LimpaeFoco(txtReajuste, False)
                Exit Function
            End If

            ' Below -100% the formula would go negative: -150% on 10.00 gives 10.00 - 15.00 =
            ' -5.00, while -100% still yields exactly zero.
            If ChkPercentual.Checked = True And CDbl2(txtReajuste.Text) < -100 Then
                MontaMsgBox("O valor de reajuste em percentual para baixo não pode ser menor que 100 !", 2, Config.paf_nome)
                LimpaeFoco(txtReajuste, False)
                Exit Function
            End If

            If Licenca_Multilojas = False Then

                ' Single-store mode limits the update to the configured store; the other filters
                ' are appended after this condition with AND.
                TextoSelecaoLojas = "(Loja = " & ConfigLoja & ")"

            Else

                'Colocou mais de uma loja no campo de empresas, faz update no campo de empresas
                If TelaEscolheLoja("", False, False) = False Then
                    ReajustaPreco = False
                    Exit Function
                End If

            End If

            ' The summary lists the same filters that are appended to the SQL further down, so
            ' adding a filter means changing both places.
            sTextoSelect = "Reajustar preço de todos os produtos"

            If chkGrupo.Checked = True Then sTextoSelect = sTextoSelect & vbCr & " do Grupo = " & cbGrupo.Text
            If chkSubgrupo.Checked = True Then sTextoSelect = sTextoSelect & vbCr & " do Subgrupo = " & cbSubgrupo.Text
            If chkFornecedor.Checked = True Then sTextoSelect = sTextoSelect & vbCr & " do Fornecedor = " & cbFornecedor.Text


            If ChkPercentual.Checked = True Then

                sTextoSelect = sTextoSelect & vbCr & " no valor de " & Val(CDbl2(txtReajuste.Text)) & "% ?"

            Else

                sTextoSelect = sTextoSelect & vbCr & " no valor de R$ " & FormataPreco(txtReajuste.Text) & " ?"

            End If

            'Pergunta
            sResposta = MontaMsgBox(sTextoSelect, 5, Config.paf_nome)

            If sResposta = vbNo Then
                ReajustaPreco = False
                Exit Function
            End If


            ' A negative fixed amount gets a specific warning because it can push prices below
            ' zero; both dialogs default to No through DefaultButton2.
            If CDbl2(txtReajuste.Text) < 0 And ChkPercentual.Checked = False Then

                If MsgBox("O reajuste é negativo, caso o mesmo seja maior que o preço de algum produto ajustado, seu preço ficará zero. Continuar ?", _
                          CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, MsgBoxStyle), Config.paf_nome) = MsgBoxResult.No Then

                    ReajustaPreco = False
                    Exit Function

                End If
            Else

                If MsgBox("Tem certeza ?", _
                          CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, MsgBoxStyle), Config.paf_nome) = MsgBoxResult.No Then

                    ReajustaPreco = False
                    Exit Function

                End If

            End If

            ' Positive percent example: 10 on 12.50 gives Round(12.50 + 12.50 * 10 / 100, 2) =
            ' 13.75. A negative value is subtracted as its absolute value, so -10 gives 11.25.
            If ChkPercentual.Checked = True Then
                If CDbl2(txtReajuste.Text) > 0 Then
                    sTextoSelect = "UPDATE ESTOQUE SET [PREÇO VENDA] = Round([PREÇO VENDA] + ([PREÇO VENDA] * " & crtNumero(txtReajuste.Text) & " / 100), 2)" & " WHERE " & TextoSelecaoLojas
                Else
                    sTextoSelect = "UPDATE ESTOQUE SET [PREÇO VENDA] = Round([PREÇO VENDA] - ([PREÇO VENDA] * " & crtNumero(Math.Abs(CDbl(txtReajuste.Text))) & " / 100), 2)" & " WHERE " & TextoSelecaoLojas
                End If
            Else
                ' A fixed amount is simply added or subtracted: -8 on 5.00 gives -3.00, which the
                ' clamp step after the update later sets to zero.
                If CDbl2(txtReajuste.Text) > 0 Then
                    sTextoSelect = "UPDATE ESTOQUE SET [PREÇO VENDA] = Round([PREÇO VENDA] + " & crtNumero(txtReajuste.Text) & " , 2)" & " WHERE " & TextoSelecaoLojas
                Else
                    sTextoSelect = "UPDATE ESTOQUE SET [PREÇO VENDA] = Round([PREÇO VENDA] - " & crtNumero(Math.Abs(CDbl(txtReajuste.Text))) & " ,2)" & " WHERE " & TextoSelecaoLojas
                End If
            End If

            ' Single quotes in the combo text are doubled so the name stays one SQL string
            ' literal.
            If chkGrupo.Checked = True Then
                sTextoSelect = sTextoSelect & " AND [GRUPO] = '" & Replace(cbGrupo.Text, "'", "''") & "'"
            End If

            If chkSubgrupo.Checked = True Then
                sTextoSelect = sTextoSelect & " AND [SUBGRUPO] = '" & Replace(cbSubgrupo.Text, "'", "''") & "'"
            End If

            If chkFornecedor.Checked = True Then
                sTextoSelect = sTextoSelect & " AND [FORNECEDOR] = '" & Replace(cbFornecedor.Text, "'", "''") & "'"
            End If

            ' The blocked-price check runs only when this flag is False. If any row in ESTOQUE has
            ' [Bloquear Preço] = 1, those rows are excluded. If the count query itself fails,
            ' nothing is updated.
            If Config.Config_MultiLojas_Nao_Importar_Preco_Venda = False Then
                If ComCLS.ProcuraCampoBD1("Bloquear Preço", Config.ConexaoDados, "SELECT count([Bloquear Preço]) As [Bloquear Preço] FROM ESTOQUE where [Bloquear Preço]=1", False, True) Then
                    If CDbl(ComCLS.Retorno1) > 0 Then
                        MsgBox("Os produtos que estão com o preço bloqueado não serão alterados!", CType(64 + 0, MsgBoxStyle), Config.paf_nome)
                        sTextoSelect = sTextoSelect & " AND [Bloquear Preço] = 0"
                    End If
                Else
                    MsgBox("Erro ao verificar se existem produtos com preço de venda bloqueado, por medida de segurança, nenhum produto será atualizado!", CType(16, MsgBoxStyle), Config.paf_nome)
                    Exit Function
                End If
            End If

            ' All filters and the store condition have been appended by now, so this one statement
            ' is the whole price change.
            If InserirAtualizaRegistro(Config.ConexaoDados, sTextoSelect, False) = False Then
                MontaMsgBox("Erro ao reajustar preço !", 3, Config.paf_nome)
                Exit Function
            End If

            ' The clamp runs only after a negative fixed amount, and it zeroes every ESTOQUE row
            ' with a negative price, not only the rows filtered above.
            If CDbl2(txtReajuste.Text) < 0 And ChkPercentual.Checked = False Then

                If InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE ESTOQUE SET [PREÇO VENDA] = 0" & " WHERE [PREÇO VENDA] < 0", False) = False Then
                    MontaMsgBox("Erro ao reajustar preço !", 3, Config.paf_nome)
                    Exit Function
                Else
                    MontaMsgBox("Preço reajustado com sucesso !", 1, Config.paf_nome)
                End If

            Else

                MontaMsgBox("Preço reajustado com sucesso !", 1, Config.paf_nome)

            End If

            ReajustaPreco = True

            Exit Function

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Together with chkReal_Click, this keeps exactly one mode checked. Unchecking percent
    ''' switches to amount, and checking percent unchecks amount.
    ''' </summary>
    Private Sub ChkPercentual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPercentual.Click
        Try
            'Reajuste em Percentual ou Real
            If ChkPercentual.Checked = False And chkReal.Checked = False Then
                chkReal.Checked = True
                System.Windows.Forms.Application.DoEvents()
                Exit Sub
            End If

            If ChkPercentual.Checked = True And chkReal.Checked = True Then
                chkReal.Checked = False
                System.Windows.Forms.Application.DoEvents()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This mirrors ChkPercentual_Click: unchecking amount switches back to percent, and checking
    ''' amount unchecks percent.
    ''' </summary>
    Private Sub chkReal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReal.Click
        Try

            If chkReal.Checked = False And ChkPercentual.Checked = False Then
                ChkPercentual.Checked = True
                System.Windows.Forms.Application.DoEvents()
            End If

            If chkReal.Checked = True And ChkPercentual.Checked = True Then
                ChkPercentual.Checked = False
                System.Windows.Forms.Application.DoEvents()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This goes through the same Yes/No confirmation as the Esc key.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result is not used here; ReajustaPreco already shows its own success and error
    ''' messages.
    ''' </summary>
    Private Sub btnMenuReajustar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReajustar.ItemClick
        Try
            ReajustaPreco()
        Catch ex As Exception
        End Try
    End Sub
End Class
