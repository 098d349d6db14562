' Loads one accounts-payable record into the form and drives the "new" command, which starts an
' insert on the first press and saves it on the next. SelecionaRegistro runs a stored procedure
' keyed by a GUID or a numeric code plus UsarCLS.ConfigLoja. It copies each non-null column of the
' first returned row into a control, then enables either the pay or the cancel-payment menu item
' depending on the paid flag. BotaoInserir reads EmGravando: when it is off it calls
' IniciaGravacao. When it is on it validates, inserts, runs FrmEvento and then either resets the
' form for another entry or calls FinalizaGravacao.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TalraRel.FuncoesDados
Imports TalraRel.FrmCalculadora
Imports Controles
Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Geral "
    
    ''' <summary>
    ''' Returns True once the query and the field filling finish without an exception, including
    ''' when no row is found; any exception leaves the result False.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        SelecionaRegistro = False

        Try

            Dim SqlTxt As String
            Dim Dados As DataSet

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' frmCancel runs before the query, so its effect happens even when the lookup fails or
            ' returns no row.
            frmCancel()

            ' The GUID goes through crtTexto and the numeric code through crtNumero; both
            ' procedures get the store configuration as their second argument.
            If TemGUID Then
                SqlTxt = "Execute Contas_Pagar_Seleciona_Registro_GUID " & crtTexto(Codigo) & "," & crtNumero(UsarCLS.ConfigLoja)
            Else
                SqlTxt = "Execute Contas_Pagar_Seleciona_Registro " & crtNumero(Codigo) & "," & crtNumero(UsarCLS.ConfigLoja)
            End If

            ' Only the first table is read, and only its first row.
            Dados = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SqlTxt, UsarCLS.TemWEB)
            With Dados
                ' With zero rows no control, flag or menu item is changed here, yet the function
                ' still reports True.
                If .Tables(0).Rows.Count <> 0 Then

                    ' Nao_Manipulavel becomes True only when this column is non-null and converts
                    ' to a number above zero. For example, 15 gives True; null, 0 or a negative
                    ' value gives False.
                    If IsDBNull(.Tables(0).Rows(0).Item("N Controle Recebimento")) Then
                        Nao_Manipulavel = False
                    Else
                        If C_dblCampo(.Tables(0).Rows(0).Item("N Controle Recebimento")) > 0 Then
                            Nao_Manipulavel = True
                        Else
                            Nao_Manipulavel = False
                        End If
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Operador")) Then
                        txtOperador.Text = Convert.ToString(.Tables(0).Rows(0).Item("Operador"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Data Registro")) Then
                        ' A date equal to "01/01/1900" is shown as Nullo. Any other value is
                        ' converted to DateTime, formatted with ToShortDateString, cut to at most
                        ' 11 characters and trimmed. The same rule is repeated for every date
                        ' column below.
                        If .Tables(0).Rows(0).Item("Data Registro") = "01/01/1900" Then
                            txtDataRegistro.Text = Nullo
                        Else
                            txtDataRegistro.Text = Trim(Mid(Convert.ToDateTime(.Tables(0).Rows(0).Item("Data Registro")).ToShortDateString, 1, 11))
                        End If
                    End If
                    If Not IsDBNull(.Tables(0).Rows(0).Item("Data Atualização")) Then
                        If .Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                            txtDataAtualizacao.Text = Nullo
                        Else
                            txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                        End If
                    End If
                    If Not IsDBNull(.Tables(0).Rows(0).Item("N Controle")) Then
                        txtNumeroControle.Text = Convert.ToString(.Tables(0).Rows(0).Item("N Controle"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Pagamento")) Then
                        chkPagamento.Checked = CBool(.Tables(0).Rows(0).Item("Pagamento"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Data Vencimento")) Then
                        If .Tables(0).Rows(0).Item("Data Vencimento") = "01/01/1900" Then
                            txtDataVcto.Text = Nullo
                        Else
                            txtDataVcto.Text = Trim(Mid(Convert.ToDateTime(.Tables(0).Rows(0).Item("Data Vencimento")).ToShortDateString, 1, 11))
                        End If
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Data Emissão")) Then
                        If .Tables(0).Rows(0).Item("Data Emissão") = "01/01/1900" Then
                            txtDataEmissao.Text = Nullo
                        Else
                            txtDataEmissao.Text = Trim(Mid(Convert.ToDateTime(.Tables(0).Rows(0).Item("Data Emissão")).ToShortDateString, 1, 11))
                        End If
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Credor")) Then
                        txtCredor.Text = Convert.ToString(.Tables(0).Rows(0).Item("Credor"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Valor")) Then
                        ' FormatNumber keeps two decimals and applies the current culture's
                        ' grouping, so 1234.5 shows as 1,234.50 under an en-US style culture.
                        txtValor.Text = FormatNumber(.Tables(0).Rows(0).Item("Valor"), 2)
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Banco")) Then
                        txtBanco.Text = Convert.ToString(.Tables(0).Rows(0).Item("Banco"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("N Documento")) Then
                        ' Only the document number is trimmed; the other text columns are copied
                        ' as stored.
                        txtDocumento.Text = Convert.ToString(.Tables(0).Rows(0).Item("N Documento")).Trim
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Investimento")) Then
                        chkInvestimento.Checked = CBool(.Tables(0).Rows(0).Item("Investimento"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Código Barras")) Then
                        txtCodigoBarras.Text = Convert.ToString(.Tables(0).Rows(0).Item("Código Barras"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Plano de Contas")) Then
                        txtPlanoContas1.Text = Convert.ToString(.Tables(0).Rows(0).Item("Plano de Contas"))
                    End If
                    If Not IsDBNull(.Tables(0).Rows(0).Item("Plano de Contas2")) Then
                        txtPlanoContas2.Text = Convert.ToString(.Tables(0).Rows(0).Item("Plano de Contas2"))
                    End If
                    If Not IsDBNull(.Tables(0).Rows(0).Item("Histórico1")) Then
                        txtHistorico.Text = Convert.ToString(.Tables(0).Rows(0).Item("Histórico1"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Frete")) Then
                        chkFrete.Checked = CBool(.Tables(0).Rows(0).Item("Frete"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("CNPJ")) Then
                        ' These fiscal columns are assigned straight from the row object and rely
                        ' on VB's implicit conversion to String.
                        txtCNPJ.Text = .Tables(0).Rows(0).Item("CNPJ")
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("IE")) Then
                        txtIE.Text = .Tables(0).Rows(0).Item("IE")
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("UF")) Then
                        txtUF.Text = .Tables(0).Rows(0).Item("UF")
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Modelo NF")) Then
                        txtModeloNF.Text = .Tables(0).Rows(0).Item("Modelo NF")
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Serie NF")) Then
                        txtSerieNF.Text = .Tables(0).Rows(0).Item("Serie NF")
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Subserie NF")) Then
                        txtSubserieNF.Text = .Tables(0).Rows(0).Item("Subserie NF")
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("CFOP")) Then
                        txtCFOP.Text = .Tables(0).Rows(0).Item("CFOP")
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Base Calculo ICMS")) Then
                        ' The ICMS amounts go through C_moneyCampo rather than FormatNumber.
                        txtBaseCalculo.Text = C_moneyCampo(.Tables(0).Rows(0).Item("Base Calculo ICMS"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Isenta ou nao-Tributada")) Then
                        txtIsenta.Text = C_moneyCampo(.Tables(0).Rows(0).Item("Isenta ou nao-Tributada"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Outras")) Then
                        txtOutras.Text = C_moneyCampo(.Tables(0).Rows(0).Item("Outras"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Valor ICMS")) Then
                        txtValorICMS.Text = C_moneyCampo(.Tables(0).Rows(0).Item("Valor ICMS"))
                    End If

                    If Not IsDBNull(.Tables(0).Rows(0).Item("Modalidade Frete")) Then
                        ' The combo index is the stored code plus one, with index 0 for an empty
                        ' value: Nullo→0, 0→1, 1→2, 2→3. Any other code leaves the current
                        ' selection unchanged.
                        Select Case CStr(.Tables(0).Rows(0).Item("Modalidade Frete"))
                            Case Nullo
                                cbModalidade.SelectedIndex = 0
                            Case 0
                                cbModalidade.SelectedIndex = 1
                            Case 1
                                cbModalidade.SelectedIndex = 2
                            Case 2
                                cbModalidade.SelectedIndex = 3
                        End Select
                    End If

                    ' An unpaid record enables only the pay item on F11. A paid record loads the
                    ' payment fields and enables only the cancel item on F12. The inactive item
                    ' always loses its shortcut, so F11 and F12 never both act.
                    If Not chkPagamento.Checked Then
                        PbMenuEfetuaPgto.Enabled = True
                        PbMenuEfetuaPgto.Shortcut = Shortcut.F11
                        PbMenuCancelaPgto.Enabled = False
                        PbMenuCancelaPgto.Shortcut = Nothing
                    Else
                        ' Payment columns are read only when the paid flag is set, so for unpaid
                        ' records these controls keep whatever they held before.
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Data Pagamento")) Then
                            If .Tables(0).Rows(0).Item("Data Pagamento") = "01/01/1900" Then
                                txtDataPagamento.Text = Nullo
                            Else
                                txtDataPagamento.Text = Trim(Mid(Convert.ToDateTime(.Tables(0).Rows(0).Item("Data Pagamento")).ToShortDateString, 1, 11))
                            End If
                        End If

                        If Not IsDBNull(.Tables(0).Rows(0).Item("Emissão Pagamento")) Then
                            If .Tables(0).Rows(0).Item("Emissão Pagamento") = "01/01/1900" Then
                                txtEmissaoPagamento.Text = Nullo
                            Else
                                txtEmissaoPagamento.Text = Trim(Mid(Convert.ToDateTime(.Tables(0).Rows(0).Item("Emissão Pagamento")).ToShortDateString, 1, 11))
                            End If
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Código Conta")) Then
                            txtCodigoContaPagamento.Text = Convert.ToString(.Tables(0).Rows(0).Item("Código Conta"))
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Conta")) Then
                            txtContaPagamento.Text = Convert.ToString(.Tables(0).Rows(0).Item("Conta"))
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Valor Pagamento")) Then
                            txtValorPagamento.Text = FormatNumber(.Tables(0).Rows(0).Item("Valor Pagamento"), 2)
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Cheque")) Then
                            txtCheque.Text = Convert.ToString(.Tables(0).Rows(0).Item("Cheque"))
                        End If

                        PbMenuEfetuaPgto.Enabled = False
                        PbMenuEfetuaPgto.Shortcut = Nothing
                        PbMenuCancelaPgto.Enabled = True
                        PbMenuCancelaPgto.Shortcut = Shortcut.F12
                    End If
                End If
            End With

            SelecionaRegistro = True
        Catch Ex As Exception
            ' Errors are shown to the user; Finally restores the cursor on every path, including
            ' the early failure.
            MsgBox(Ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' BotaoInserir's result is discarded, and any exception escaping it is ignored here.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click

        Try
            BotaoInserir()

        Catch Ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only after a successful insert. Validation failure, insert failure, an
    ''' exception, and the call that merely starts recording all return False.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Try

            ' The first press, with EmGravando off, only starts recording. A later press with it
            ' on performs the save.
            If EmGravando Then
                ' When validation fails nothing is inserted and the form stays in recording mode,
                ' so the user can correct and press again.
                If Not ValidaTxt() Then
                    Return False
                Else
                    ' FrmEvento runs only after InserirRegistro reports success; a failed insert
                    ' returns before the follow-up question.
                    If InserirRegistro() Then
                        FrmEvento()
                    Else
                        Return False
                    End If

                    ' Answering Yes resets the form for another entry without calling
                    ' FinalizaGravacao. Without TemWEB the grid is reloaded through PreencheGrade;
                    ' with it, the grid's data source is cleared instead. Both paths end on
                    ' txtCredor through LimpaeFoco.
                    If MsgBox("Deseja cadastrar mais fichas ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        frmCancel()

                        If Not UsarCLS.TemWEB Then
                            PreencheGrade()
                            LimpaeFoco(txtCredor, False)

                            Return True
                        End If

                        GridControl2.DataSource = Nothing
                        LimpaeFoco(txtCredor, False)

                        Return True
                    End If

                    ' Answering No ends the recording session and returns focus to the creditor
                    ' field.
                    FinalizaGravacao()
                    txtCredor.Focus()

                    Return True
                End If

            Else
                ' Starting a new entry leaves the function's result at its initial False.
                IniciaGravacao(False)
            End If

        Catch ex As Exception
            ' Exceptions are reported to the user, and the result stays False.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

End Class
