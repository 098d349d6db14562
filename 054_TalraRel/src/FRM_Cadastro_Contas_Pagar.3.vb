' Loads one accounts-payable record into the form and drives the insert button's two-press save
' flow. SelecionaRegistro first calls frmCancel, then runs a stored procedure looked up either by
' GUID or by numeric code, always together with ConfigLoja. It copies the first returned row into
' the fields, sets Nao_Manipulavel from the receipt control number, and switches between the pay
' and cancel-payment menu items depending on whether the record is paid. BotaoInserir relies on
' EmGravando: the first press starts recording, and a later press validates, inserts, raises
' FrmEvento and either keeps recording for another entry or calls FinalizaGravacao.
Imports System.Data.SqlClient
Imports FuncoesDados.clsFuncoesDados

Imports RenroNex

Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseEventos


Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True whenever the query and the fill finish without an exception, including when no
    ''' row comes back. It returns False only after a caught exception, whose message is shown.
    ''' TemGUID chooses the procedure and whether Codigo is passed as quoted text or as a number.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        SelecionaRegistro = False
        Try
            Dim Cmd As String
            Dim Tabela As DataSet
            Cursor = Cursors.WaitCursor 'Cursor
            ' Runs before the fill, so any field whose column is DBNull keeps the value it has
            ' after frmCancel instead of a value from the record shown before.
            frmCancel()
            If TemGUID Then
                ' The GUID goes through crtTexto as text, while the numeric branch below uses
                ' crtNumero; both pass ConfigLoja as the second argument.
                Cmd = "Execute Contas_Pagar_Seleciona_Registro_GUID " & crtTexto(Codigo) & "," & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
            Else
                Cmd = "Execute Contas_Pagar_Seleciona_Registro " & crtNumero(Codigo) & "," & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
            End If
            ' Only Tables(0) and its first row are read. With zero rows nothing on the form is
            ' filled, and the menu items keep their current state.
            Tabela = ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Cmd, ClassesDraveDex.Configuracoes.Config.TemWEB, True)
            If Tabela.Tables(0).Rows.Count <> 0 Then
                ' Nao_Manipulavel is True only when the receipt control number is non-null and
                ' greater than zero. For example, null or 0 gives False and 5 gives True.
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("N Controle Recebimento")) Then
                    If C_dblCampo(Tabela.Tables(0).Rows(0)("N Controle Recebimento")) > 0 Then
                        Nao_Manipulavel = True
                    Else
                        Nao_Manipulavel = False
                    End If
                Else
                    Nao_Manipulavel = False
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Operador")) Then txtOperador.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Operador"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Data Registro")) Then
                    ' The 01/01/1900 value is treated as "no date" and shown as Nullo instead of a
                    ' real date; the same rule is repeated for every date column below.
                    If Tabela.Tables(0).Rows(0)("Data Registro") = "01/01/1900" Then
                        txtDataRegistro.Text = Nullo
                    Else

                        ' Mid keeps at most the first 11 characters of the short date string, and
                        ' Trim then removes any padding.
                        txtDataRegistro.Text = Trim(Mid(Convert.ToDateTime(Tabela.Tables(0).Rows(0)("Data Registro")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Data Atualização")) Then
                    If Tabela.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = Nullo
                    Else

                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Tabela.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0)("N Controle")) Then txtNumeroControle.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("N Controle"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Pagamento")) Then chkPagamento.Checked = Tabela.Tables(0).Rows(0)("Pagamento")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Data Vencimento")) Then
                    If Tabela.Tables(0).Rows(0)("Data Vencimento") = "01/01/1900" Then
                        txtDataVcto.Text = Nullo
                    Else
                        txtDataVcto.Text = Trim(Mid(Convert.ToDateTime(Tabela.Tables(0).Rows(0)("Data Vencimento")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Data Emissão")) Then
                    If Tabela.Tables(0).Rows(0)("Data Emissão") = "01/01/1900" Then
                        txtDataEmissao.Text = Nullo
                    Else
                        txtDataEmissao.Text = Trim(Mid(Convert.ToDateTime(Tabela.Tables(0).Rows(0)("Data Emissão")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Credor")) Then txtCredor.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Credor"))
                ' Valor is formatted to 2 decimals with FormataCasasDecimais, the ICMS amounts
                ' below use C_moneyCampo, and Valor Pagamento uses FormatNumber, so each group
                ' follows its own formatting path.
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Valor")) Then txtValor.Text = ComCLS.FormataCasasDecimais(Tabela.Tables(0).Rows(0)("Valor"), 2)
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Banco")) Then txtBanco.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Banco"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("N Documento")) Then txtDocumento.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("N Documento")).Trim
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Investimento")) Then chkInvestimento.Checked = Tabela.Tables(0).Rows(0)("Investimento")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Código Barras")) Then txtCodigoBarras.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Código Barras"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Plano de Contas")) Then txtPlanoContas1.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Plano de Contas"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Plano de Contas2")) Then txtPlanoContas2.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Plano de Contas2"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Histórico1")) Then txtHistorico.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Histórico1"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Frete")) Then chkFrete.Checked = Tabela.Tables(0).Rows(0)("Frete")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("CNPJ")) Then txtCNPJ.Text = Tabela.Tables(0).Rows(0)("CNPJ")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("IE")) Then txtIE.Text = Tabela.Tables(0).Rows(0)("IE")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("UF")) Then txtUF.Text = Tabela.Tables(0).Rows(0)("UF")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Modelo NF")) Then txtModeloNF.Text = Tabela.Tables(0).Rows(0)("Modelo NF")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Serie NF")) Then txtSerieNF.Text = Tabela.Tables(0).Rows(0)("Serie NF")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Subserie NF")) Then txtSubserieNF.Text = Tabela.Tables(0).Rows(0)("Subserie NF")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("CFOP")) Then txtCFOP.Text = Tabela.Tables(0).Rows(0)("CFOP")
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Base Calculo ICMS")) Then txtBaseCalculo.Text = C_moneyCampo(Tabela.Tables(0).Rows(0)("Base Calculo ICMS"))

                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Isenta ou nao-Tributada")) Then txtIsenta.Text = C_moneyCampo(Tabela.Tables(0).Rows(0)("Isenta ou nao-Tributada"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Outras")) Then txtOutras.Text = C_moneyCampo(Tabela.Tables(0).Rows(0)("Outras"))
                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Valor ICMS")) Then txtValorICMS.Text = C_moneyCampo(Tabela.Tables(0).Rows(0)("Valor ICMS"))

                If Not IsDBNull(Tabela.Tables(0).Rows(0)("Modalidade Frete")) Then
                    ' The combo index is the stored value shifted by one, with index 0 kept for
                    ' Nullo. A stored 1 selects index 2, and a value outside Nullo, 0, 1 and 2
                    ' leaves the selection unchanged.
                    Select Case CStr(Tabela.Tables(0).Rows(0)("Modalidade Frete"))
                        Case Nullo : cbModalidade.SelectedIndex = 0
                        Case 0 : cbModalidade.SelectedIndex = 1
                        Case 1 : cbModalidade.SelectedIndex = 2
                        Case 2 : cbModalidade.SelectedIndex = 3
                    End Select
                End If

                ' An unpaid record enables only the pay item, on F11, and leaves the payment
                ' fields untouched.
                If chkPagamento.Checked = False Then

                    btnMenuEfetuaPgto.Enabled = True
                    btnMenuEfetuaPgto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
                    btnMenuCancelaPgto.Enabled = False
                    btnMenuCancelaPgto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)

                Else

                    ' A paid record fills the payment date, account, amount and cheque. It then
                    ' disables the pay item and clears its shortcut, and enables cancel-payment on
                    ' F12, so only one of the two items has a shortcut at a time.
                    If Not IsDBNull(Tabela.Tables(0).Rows(0)("Data Pagamento")) Then
                        If Tabela.Tables(0).Rows(0)("Data Pagamento") = "01/01/1900" Then
                            txtDataPagamento.Text = Nullo
                        Else
                            txtDataPagamento.Text = Trim(Mid(Convert.ToDateTime(Tabela.Tables(0).Rows(0)("Data Pagamento")).ToShortDateString, 1, 11))
                        End If
                    End If
                    If Not IsDBNull(Tabela.Tables(0).Rows(0)("Emissão Pagamento")) Then
                        If Tabela.Tables(0).Rows(0)("Emissão Pagamento") = "01/01/1900" Then
                            txtEmissaoPagamento.Text = Nullo
                        Else
                            txtEmissaoPagamento.Text = Trim(Mid(Convert.ToDateTime(Tabela.Tables(0).Rows(0)("Emissão Pagamento")).ToShortDateString, 1, 11))
                        End If
                    End If
                    If Not IsDBNull(Tabela.Tables(0).Rows(0)("Código Conta")) Then txtCodigoContaPagamento.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Código Conta"))
                    If Not IsDBNull(Tabela.Tables(0).Rows(0)("Conta")) Then txtContaPagamento.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Conta"))
                    If Not IsDBNull(Tabela.Tables(0).Rows(0)("Valor Pagamento")) Then txtValorPagamento.Text = FormatNumber(Tabela.Tables(0).Rows(0)("Valor Pagamento"), 2)
                    If Not IsDBNull(Tabela.Tables(0).Rows(0)("Cheque")) Then txtCheque.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Cheque"))
                    btnMenuEfetuaPgto.Enabled = False
                    btnMenuEfetuaPgto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)
                    btnMenuCancelaPgto.Enabled = True
                    btnMenuCancelaPgto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
                End If
            End If
            ' Also reached when the query returned no row, so True does not mean a record was
            ' found.
            SelecionaRegistro = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs in Finally, so the wait cursor is cleared even when the load fails.
            Cursor = Cursors.Default 'Cursor
        End Try
    End Function

    ''' <summary>
    ''' Works as a two-press flow. When EmGravando is False it only calls IniciaGravacao(False) and
    ''' returns False. When it is True it saves, and it returns True only after a successful insert.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            If EmGravando = True Then 'Ja Existia
                ' A failed validation or insert exits with False before FinalizaGravacao, so the
                ' form stays in recording mode and the user can correct the data and press again.
                If ValidaTxt() = False Then Exit Function
                If InserirRegistro() Then
                    FrmEvento()
                Else
                    Exit Function
                End If
                ' A Yes answer returns without FinalizaGravacao, so recording continues for the
                ' next entry after the form is cleared and focus goes to txtCredor.
                If MsgBox("Deseja cadastrar mais fichas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    frmCancel()
                    ' Without TemWEB the grid is refilled through PreencheGrade; with TemWEB its
                    ' data source is only detached.
                    If Not ClassesDraveDex.Configuracoes.Config.TemWEB Then
                        PreencheGrade()
                        LimpaeFoco(txtCredor, False)
                        Return True
                    Else
                        Me.GridControl2.DataSource = Nothing
                        LimpaeFoco(txtCredor, False)
                        Return True
                    End If
                End If
                ' A No answer, or closing the prompt without Yes, ends recording before focus
                ' returns to txtCredor.
                FinalizaGravacao()
                txtCredor.Focus()
                Return True
            Else
                IniciaGravacao(False)
            End If 'Nao Existia
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
End Class
