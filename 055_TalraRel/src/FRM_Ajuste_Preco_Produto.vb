' Adjusts the sale price of stock items in bulk, either by a percentage or by a fixed amount,
' optionally limited to one group, subgroup or supplier. On load, PageLoad resets the inputs and
' fills the three filter combos from the database, and the form closes if any fill fails. The
' adjust button runs ReajustaPreco, which validates the amount, sets the store filter, asks for
' confirmation and builds a single UPDATE on ESTOQUE. For a negative fixed amount, it then sets
' any negative prices back to zero. The two mode check boxes are kept so that exactly one is
' checked after each click, and both Escape and the exit button close the form through FechaTela's
' yes/no prompt.
Imports TalraRel.FuncoesDados
Public Class FRM_Ajuste_Preco_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A False result from PageLoad closes the form before the user can use it. Exceptions here are
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            If PageLoad(False) = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when all three combos were filled. Any failed fill or exception leaves
    ''' False, which makes the Load handler close the form. RotinaErro and the two fields below are
    ''' set before any work, so they already hold this routine's context when the catch block
    ''' reports an error.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"
        Try

            UsarCLS.FormularioProgramaErro = "Reajuste de Preços"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaCampos()

            '--------------------
            If PreencheComboBox(Me.cbGrupo, "SELECT DISTINCT(DESCRIÇÃO) AS GRUPO FROM [GRUPO SUBGRUPO] WHERE GRUPO = 'GRUPO' ORDER BY DESCRIÇÃO", "GRUPO", "") = False Then
                PageLoad = False
                Exit Function
            End If
            '--------------------
            If PreencheComboBox(Me.cbSubgrupo, "SELECT DISTINCT(DESCRIÇÃO) AS SUBGRUPO FROM [GRUPO SUBGRUPO] WHERE GRUPO = 'SUBGRUPO' ORDER BY DESCRIÇÃO", "SUBGRUPO", "") = False Then
                PageLoad = False
                Exit Function
            End If
            '--------------------
            If PreencheComboBox(Me.cbFornecedor, "SELECT DISTINCT([NOME FORNECEDOR]) AS FORNECEDOR FROM [FORNECEDORES] ORDER BY [NOME FORNECEDOR]", "FORNECEDOR", "") = False Then
                PageLoad = False
                Exit Function
            End If

            ' Each combo is positioned on its first entry only when it has items, so an empty list
            ' is left with no selection.
            If Me.cbGrupo.Items.Count > 0 Then Me.cbGrupo.SelectedIndex = 0
            If Me.cbSubgrupo.Items.Count > 0 Then Me.cbSubgrupo.SelectedIndex = 0
            If Me.cbFornecedor.Items.Count > 0 Then Me.cbFornecedor.SelectedIndex = 0

            PageLoad = True
        Catch ex As Exception
            '-------------------------------
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            '-------------------------------
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' The form starts in percentage mode with an amount of 0.00, which ReajustaPreco
            ' rejects until the user changes it.
            Me.txtReajuste.Text = FormatNumber(0, 2)
            Me.ChkPercentual.Checked = True
            Me.chkReal.Checked = False

        Catch Ex As Exception

        End Try
        Exit Sub
    End Sub

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape does not close the form directly; it goes through the same confirmation as
            ' the exit button.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch Ex As Exception

        End Try


    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try

            FechaTela()
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try

            If MontaMsgBox("Encerrar esta tela?", 4, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If

        Catch Ex As Exception

        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Pressing Enter in any of these filter or mode controls sends a Tab keystroke to move focus
    ''' to the next control. Setting Handled keeps the Enter character from reaching the control.
    ''' </summary>
    Private Sub cbGrupo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbSubgrupo.KeyPress, cbGrupo.KeyPress, cbFornecedor.KeyPress, ChkPercentual.KeyPress, chkReal.KeyPress, chkGrupo.KeyPress, chkSubgrupo.KeyPress, chkFornecedor.KeyPress
        Try

            If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub PbMenuReajustar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuReajustar.Click
        Try
            Call ReajustaPreco()

        Catch Ex As Exception

        End Try
        Exit Sub
    End Sub


    ''' <summary>
    ''' Runs three input checks, then the store choice, two confirmations, the optional locked-price
    ''' check and the update. It returns True only after the update, and the zero clamp where it
    ''' applies, succeed.
    ''' </summary>
    Private Function ReajustaPreco() As Boolean
        ReajustaPreco = False
        UsarCLS.RotinaErro = "ReajustaPreco"
        Try

            If Me.txtReajuste.Text = "" Then
                MontaMsgBox("Coloque o valor de reajuste !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtReajuste, False)
                Exit Function
            End If
            If CDbl2(Me.txtReajuste.Text) = 0 Then
                MontaMsgBox("O valor de reajuste não pode ser zero !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtReajuste, False)
                Exit Function
            End If

            ' A cut below 100 percent would make prices negative. For example, -150 on 10.00 gives
            ' 10 - 15 = -5. A value of exactly -100 is allowed and brings prices to zero.
            If Me.ChkPercentual.Checked = True And CDbl2(Me.txtReajuste.Text) < -100 Then
                MontaMsgBox("O valor de reajuste em percentual para baixo não pode ser menor que 100 !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtReajuste, False)
                Exit Function
            End If

            ' With a single-store licence, the filter is the configured store. Otherwise the store
            ' picker must return True or the adjustment is abandoned. In both cases
            ' TextoSelecaoLojas is pasted into the WHERE clause as it stands.
            If Licenca_Multilojas = False Then
                TextoSelecaoLojas = "(Loja = " & UsarCLS.ConfigLoja & ")"
            Else
                If TelaEscolheLoja("", False) = False Then
                    Exit Function
                End If

            End If


            ' The confirmation text lists each active filter and the amount, so the user sees the
            ' exact scope before anything changes.
            Dim Texto As String = "Reajustar preço de todos os produtos"

            If Me.chkGrupo.Checked = True Then
                Texto = Texto + vbCr + " do Grupo = " + Me.cbGrupo.Text

            End If

            If Me.chkSubgrupo.Checked = True Then
                Texto = Texto + vbCr + " do Subgrupo = " + Me.cbSubgrupo.Text
            End If
            If Me.chkFornecedor.Checked = True Then
                Texto = Texto + vbCr + " do Fornecedor = " + Me.cbFornecedor.Text
            End If
            If Me.ChkPercentual.Checked = True Then
                Texto = Texto + vbCr + " no valor de " & Val(CDbl2(Me.txtReajuste.Text)) & "% ?"
            Else
                Texto = Texto + vbCr + " no valor de R$ " + FormataPreco(Me.txtReajuste.Text) & " ?"
            End If

            If MontaMsgBox(Texto, 5, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Exit Function
            End If
            ' A negative fixed amount gets its own warning and jumps to Ajusta, skipping the
            ' generic "Tem certeza" prompt. Every other case gets that second prompt instead, so
            ' each path has two confirmations.
            If CDbl2(Me.txtReajuste.Text) < 0 And Me.ChkPercentual.Checked = False Then

                If MsgBox("O reajuste é negativo, caso o mesmo seja maior que o preço de algum produto ajustado, seu preço ficará zero. Continuar ?", 4 Or 32 Or 256, UsarCLS.paf_nome) = vbNo Then
                    Exit Function
                Else
                    GoTo Ajusta
                End If
            End If

            If MsgBox("Tem certeza ?", 4 Or 32 Or 256, UsarCLS.paf_nome) = vbNo Then Exit Function

Ajusta:
            Dim Str As String
            ' The sign is split so that only the absolute value is formatted into the SQL. A
            ' positive amount adds and a negative one subtracts. For example, 10 percent on 25.00
            ' gives Round(25 + 25*10/100, 2) = 27.50, while -10 percent gives 22.50. A fixed 2.50
            ' added to 25.00 also gives 27.50.
            If Me.ChkPercentual.Checked = True Then
                If CDbl2(Me.txtReajuste.Text) > 0 Then
                    Str = "UPDATE ESTOQUE SET [PREÇO VENDA] = Round([PREÇO VENDA] + ([PREÇO VENDA] * " & crtNumero(Me.txtReajuste.Text) & " / 100), 2) WHERE " & TextoSelecaoLojas
                Else
                    Str = "UPDATE ESTOQUE SET [PREÇO VENDA] = Round([PREÇO VENDA] - ([PREÇO VENDA] * " & crtNumero(Math.Abs(CDbl(Me.txtReajuste.Text))) & " / 100), 2) WHERE " & TextoSelecaoLojas

                End If
            Else
                If CDbl2(Me.txtReajuste.Text) > 0 Then
                    Str = "UPDATE ESTOQUE SET [PREÇO VENDA] = Round([PREÇO VENDA] + " & crtNumero(Me.txtReajuste.Text) & " , 2) WHERE " & TextoSelecaoLojas
                Else
                    Str = "UPDATE ESTOQUE SET [PREÇO VENDA] = Round([PREÇO VENDA] - " & crtNumero(Math.Abs(CDbl(Me.txtReajuste.Text))) & " ,2) WHERE " & TextoSelecaoLojas
                End If
            End If

            ' Each checked filter is ANDed after the store condition. Single quotes in the combo
            ' text are doubled so that they stay inside the SQL literal.
            If Me.chkGrupo.Checked = True Then
                Str = Str + " AND [GRUPO] = '" + Replace(Me.cbGrupo.Text, "'", "''") + "'"
            End If
            '-------------------------------
            If Me.chkSubgrupo.Checked = True Then
                Str = Str + " AND [SUBGRUPO] = '" + Replace(Me.cbSubgrupo.Text, "'", "''") + "'"
            End If
            '--------------------------------
            If Me.chkFornecedor.Checked = True Then
                Str = Str + " AND [FORNECEDOR] = '" + Replace(Me.cbFornecedor.Text, "'", "''") + "'"
            End If

            ' VERIFICA O PREÇO DOS PRODUTOS QUE ESTAO BLOQUEADOS ANTES DE ATUALIZALOS
            If UsarCLS.Config_MultiLojas_Nao_Importar_Preco_Venda = False Then
                If UsarCLS.ProcuraCampoBD1("Bloquear Preço", UsarCLS.ConexaoDados, "SELECT count([Bloquear Preço]) As [Bloquear Preço] FROM ESTOQUE where [Bloquear Preço]=1", False) = True Then
                    If UsarCLS.Retorno1 > 0 Then
                        MsgBox("Os produtos que estão com o preço bloqueado não serão alterados!", 64, UsarCLS.paf_nome)
                        Str = Str + " AND [Bloquear Preço] = " & 0
                    End If
                Else
                    MsgBox("Erro ao verificar se existem produtos com preço de venda bloqueado, por medida de segurança, nenhum produto será atualizado!", 16, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            ' The whole adjustment is one statement, so if it fails, no price in scope has been
            ' changed by this routine.
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Str, False) Then
                Call MontaMsgBox("Erro ao reajustar preço !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Only a negative fixed amount can push prices below zero, so this clamp runs only in
            ' that case. It touches every row already below zero, with no store or filter
            ' condition; for example, 3.00 - 5.00 = -2.00 becomes 0.
            If CDbl2(Me.txtReajuste.Text) < 0 And Me.ChkPercentual.Checked = False Then
                If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE ESTOQUE SET [PREÇO VENDA] = 0 WHERE [PREÇO VENDA] < 0", False) = False Then
                    Call MontaMsgBox("Erro ao reajustar preço !", 3, UsarCLS.paf_nome)
                    Exit Function
                Else
                    Call MontaMsgBox("Preço reajustado com sucesso !", 1, UsarCLS.paf_nome)
                End If

            Else
                Call MontaMsgBox("Preço reajustado com sucesso !", 1, UsarCLS.paf_nome)
            End If

            ReajustaPreco = True
        Catch ex As Exception
            '-------------------------------------------
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            '-------------------------------------------

        End Try
    End Function

    ''' <summary>
    ''' This handler and chkReal_Click keep the two modes exclusive. Unchecking one checks the
    ''' other, and checking one unchecks the other, so exactly one mode is always active after a
    ''' click.
    ''' </summary>
    Private Sub ChkPercentual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPercentual.Click
        Try

            If Me.ChkPercentual.Checked = False And Me.chkReal.Checked = False Then
                Me.chkReal.Checked = True

                Application.DoEvents()
                Exit Sub
            End If
            If Me.ChkPercentual.Checked = True And Me.chkReal.Checked = True Then
                Me.chkReal.Checked = False
                Application.DoEvents()
                Exit Sub
            End If
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub chkReal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReal.Click
        Try
            If Me.chkReal.Checked = False And Me.ChkPercentual.Checked = False Then
                Me.ChkPercentual.Checked = True
                ' No Exit Sub is needed here because chkReal is still unchecked, so the next
                ' condition cannot be met.
                Application.DoEvents()
            End If
            If Me.chkReal.Checked = True And Me.ChkPercentual.Checked = True Then
                Me.ChkPercentual.Checked = False
                Application.DoEvents()
                Exit Sub
            End If
        Catch Ex As Exception

        End Try
    End Sub

End Class
