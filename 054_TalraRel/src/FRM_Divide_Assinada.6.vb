' Lets up to twelve customer slots each look up a customer and take a typed value, while a running
' total of the values is kept on screen. SelecionaRegistro resets the slot that matches the search
' box and runs a customer lookup procedure for the chosen search type, search terms and store.
' When several customers match, it hands off to PesquisaCliente. When one matches, it fills that
' slot's controls and then runs a second query for the account balance to work out the permitted
' amount. Editing a search box resets its slot, and editing any value box recomputes the total
' from the visible value boxes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views
Imports ClassesDraveDex
Imports System.Data
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True whenever the lookup finds at least one row, including the case where several
    ''' match and PesquisaCliente is opened instead. Returns False when nothing matches, when an
    ''' exception is raised, or when a single match is found but its balance lookup fails; in that
    ''' last case the slot is left partly filled.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Pesquisa_1 As String, ByVal Pesquisa_2 As String, ByVal txtBusca As TextBox, ByVal txtCodigo As Label, ByVal txtTelefone As Label, ByVal txtNome As TextBox, ByVal chkBloqueado As CheckBox, ByVal txtLimite As TextBox, ByVal txtSaldo As TextBox, ByVal txtPermitido As TextBox, ByVal txtLoja As Label) As Boolean


        SelecionaRegistro = False
        Try

            ' The slot to reset is chosen by the search box's control name, so a box whose name is
            ' not txtBusca1 through txtBusca12 is looked up without any reset.
            Select Case txtBusca.Name
                Case "txtBusca1"
                    LimpaCampos1(False)
                Case "txtBusca2"
                    LimpaCampos2(False)
                Case "txtBusca3"
                    LimpaCampos3(False)
                Case "txtBusca4"
                    LimpaCampos4(False)
                Case "txtBusca5"
                    LimpaCampos5(False)
                Case "txtBusca6"
                    LimpaCampos6(False)
                Case "txtBusca7"
                    LimpaCampos7(False)
                Case "txtBusca8"
                    LimpaCampos8(False)
                Case "txtBusca9"
                    LimpaCampos9(False)
                Case "txtBusca10"
                    LimpaCampos10(False)
                Case "txtBusca11"
                    LimpaCampos11(False)
                Case "txtBusca12"
                    LimpaCampos12(False)
            End Select

            Dim RSFornecedores As DataSet

            Dim Consulta As String
            ' The procedure arguments are concatenated in a fixed order: search type text,
            ' Pesquisa_1 as a number, Pesquisa_2 as text, then the store. This order must match
            ' the procedure's parameter list.
            Consulta = "Execute Seleciona_Cliente_Codigo " & Formata_Texto_Dados(cboPesquisa.Text)
            Consulta &= "," & Formata_Numerico_Dados(Pesquisa_1)
            Consulta &= "," & Formata_Texto_Dados(Pesquisa_2)

            ' When the store combo is hidden, the configured store is used; otherwise the combo's
            ' text is used. The same rule is repeated below, so the balance query reads the same
            ' store that the lookup searched.
            If cboLoja.Visible = False Then
                Consulta &= "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            Else
                Consulta &= "," & Formata_Numerico_Dados(cboLoja.Text)
            End If

            RSFornecedores = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, Consulta, False, True)

            If RSFornecedores.Tables(0).Rows.Count > 0 Then
                ' More than one match means the choice is left to PesquisaCliente, using the raw
                ' search text; the function still reports success afterwards.
                If RSFornecedores.Tables(0).Rows.Count > 1 Then
                    PesquisaCliente(txtBusca.Text, txtBusca, txtCodigo, txtTelefone, txtNome, chkBloqueado, txtLimite, txtSaldo, txtPermitido, txtLoja)
                Else
                    ' Each column is copied only when it is not DBNull, so a null column leaves
                    ' its control as the earlier reset left it.
                    If IsDBNull(RSFornecedores.Tables(0).Rows(0).Item("Código Cliente")) = False Then
                        txtCodigo.Text = RSFornecedores.Tables(0).Rows(0).Item("Código Cliente")
                    End If
                    If IsDBNull(RSFornecedores.Tables(0).Rows(0).Item("Telefone")) = False Then
                        txtTelefone.Text = RSFornecedores.Tables(0).Rows(0).Item("Telefone")
                    End If
                    If IsDBNull(RSFornecedores.Tables(0).Rows(0).Item("Nome Cliente")) = False Then
                        txtNome.Text = RSFornecedores.Tables(0).Rows(0).Item("Nome Cliente")
                    End If

                    If IsDBNull(RSFornecedores.Tables(0).Rows(0).Item("Não aceitar Pendura")) = False Then
                        ' Going through CStr before CBool accepts both boolean text such as "True"
                        ' and numeric text such as "0" or "1".
                        chkBloqueado.Checked = CBool(CStr(RSFornecedores.Tables(0).Rows(0).Item("Não aceitar Pendura")))
                    End If

                    If IsDBNull(RSFornecedores.Tables(0).Rows(0).Item("Limite")) = False Then
                        ' The limit is shown with two decimal places. Later lines parse this
                        ' formatted text back with CDblMister to compare and add it.
                        txtLimite.Text = FormatNumber(CStr(RSFornecedores.Tables(0).Rows(0).Item("Limite")), 2)
                    End If

                    If cboLoja.Visible = False Then
                        txtLoja.Text = ClasseFuncoesGerais.ConfigLoja
                    Else
                        txtLoja.Text = cboLoja.Text
                    End If

                    ' The balance query is keyed by the customer code just written into txtCodigo
                    ' and the store chosen above. If the code column was null, it uses whatever
                    ' text the control already held.
                    Consulta = "Execute Conta_Corrente_Seleciona_Saldo " & Formata_Numerico_Dados(txtCodigo.Text)
                    Consulta &= "," & Formata_Numerico_Dados(txtLoja.Text)

                    ' A True result means the "Saldo Atual" column was found, and its value is
                    ' then read from ComCLS.Retorno1. A False result leaves the function early
                    ' with a False result.
                    If ComCLS.ProcuraCampoBD("Saldo Atual", "", Configuracoes.Config.ConexaoDados, Consulta, False) = True Then
                        txtSaldo.Text = FormatNumber(CDblMister(ComCLS.Retorno1), 2)


                        ' Permitted amount is balance plus limit only for a positive limit. For
                        ' example, a balance of -200 with a limit of 1000 gives 800.00. A limit of
                        ' zero or below shows the text "SEM LIMITE" instead.
                        If CDblMister(txtLimite.Text) > 0 Then
                            txtPermitido.Text = FormatNumber(CDblMister(txtSaldo.Text) + CDblMister(txtLimite.Text), 2)
                        Else
                            txtPermitido.Text = "SEM LIMITE"
                        End If

                    Else
                        Exit Function
                    End If

                End If

                SelecionaRegistro = True

            End If

        Catch ex As Exception
            ' Errors are both shown to the user and recorded, and the function then returns its
            ' initial False.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks whether an unknown customer should be registered. Yes opens the registration screen
    ''' before focus returns to the search box, and No just returns focus. Any exception is ignored.
    ''' </summary>
    Private Sub NovoCliente(ByVal txtBusca As TextBox)
        Try

            Dim resp
            resp = FuncoesDados.MontaMsgBox("Cliente não cadastrado, cadastrar?", MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome)
            If resp = MsgBoxResult.Yes Then
                TelaCadastroClientes(True, False)
                txtBusca.Focus()
            ElseIf resp = MsgBoxResult.No Then
                txtBusca.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve value boxes, so any edit recomputes the whole total rather
    ''' than adjusting it by the change.
    ''' </summary>
    Private Sub txtValor1_TextChanged(sender As Object, e As EventArgs) Handles txtValor1.TextChanged, txtValor2.TextChanged, txtValor3.TextChanged, txtValor4.TextChanged, txtValor5.TextChanged, txtValor6.TextChanged, txtValor7.TextChanged, txtValor8.TextChanged, txtValor9.TextChanged, txtValor10.TextChanged, txtValor11.TextChanged, txtValor12.TextChanged
        Try
            CalculaTotalDigitado()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' txtValor1 is always counted, while boxes 2 through 12 are added only while visible, so text
    ''' left in hidden slots never reaches the total. For example, with only two slots shown holding
    ''' 10.50 and 20, the total is 30.50.
    ''' </summary>
    Private Function CalculaTotalDigitado() As Boolean
        CalculaTotalDigitado = False
        Try

            ' The running total is kept as a String, so each step converts it back to a number
            ' before adding the next box.
            Dim Total As String

            Total = CDblMister(txtValor1.Text)

            If txtValor2.Visible = True Then
                Total = CDblMister(Total) + CDblMister(txtValor2.Text)
            End If
            If txtValor3.Visible = True Then
                Total = CDblMister(Total) + CDblMister(txtValor3.Text)
            End If
            If txtValor4.Visible = True Then
                Total = CDblMister(Total) + CDblMister(txtValor4.Text)
            End If
            If txtValor5.Visible = True Then
                Total = CDblMister(Total) + CDblMister(txtValor5.Text)
            End If
            If txtValor6.Visible = True Then
                Total = CDblMister(Total) + CDblMister(txtValor6.Text)
            End If
            If txtValor7.Visible = True Then
                Total = CDblMister(Total) + CDblMister(txtValor7.Text)
            End If
            If txtValor8.Visible = True Then
                Total = CDblMister(Total) + CDblMister(txtValor8.Text)
            End If
            If txtValor9.Visible = True Then
                Total = CDblMister(Total) + CDblMister(txtValor9.Text)
            End If
            If txtValor10.Visible = True Then
                Total = CDbl(Total) + CDblMister(txtValor10.Text)
            End If
            If txtValor11.Visible = True Then
                Total = CDbl(Total) + CDblMister(txtValor11.Text)
            End If
            If txtValor12.Visible = True Then
                Total = CDbl(Total) + CDblMister(txtValor12.Text)
            End If


            ' The total is written with two decimal places. A conversion error at any step is
            ' reported and logged instead, and the function returns False.
            txtTotalDigitado.Text = FormatNumber(CDblMister(Total), 2)

            CalculaTotalDigitado = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub cboPesquisa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboPesquisa.KeyPress
        Try
            ' Enter (character 13) is turned into a Tab so focus moves to the next control.
            ' DoEvents lets the key be processed, and Handled stops the Enter itself from reaching
            ' the combo.
            If e.KeyChar = ChrW(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                Application.DoEvents()
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the search text invalidates the customer already loaded into slot 1, so its fields
    ''' are reset. The handlers for slots 2 to 12 below do the same for their own slots.
    ''' </summary>
    Private Sub txtBusca1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca1.TextChanged
        Try
            LimpaCampos1(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca2.TextChanged
        Try
            LimpaCampos2(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca3.TextChanged
        Try
            LimpaCampos3(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca4.TextChanged
        Try
            LimpaCampos4(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca5.TextChanged
        Try
            LimpaCampos5(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca6.TextChanged
        Try
            LimpaCampos6(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca7.TextChanged
        Try
            LimpaCampos7(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca8.TextChanged
        Try
            LimpaCampos8(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca9.TextChanged
        Try
            LimpaCampos9(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca10.TextChanged
        Try
            LimpaCampos10(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca11.TextChanged
        Try
            LimpaCampos11(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtBusca12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca12.TextChanged
        Try
            LimpaCampos12(False)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Closes the form through FechaTela, and any exception raised there is ignored.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Finishes the split through FinalizaParcelamento, and any exception it raises is ignored
    ''' here.
    ''' </summary>
    Private Sub btnMenuContinuar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try
            FinalizaParcelamento()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboPesquisa_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboPesquisa.SelectedIndexChanged
        Try

        Catch ex As Exception

        End Try
    End Sub


End Class
