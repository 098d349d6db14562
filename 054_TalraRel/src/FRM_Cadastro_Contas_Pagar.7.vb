' Clones the selected payable into a user-chosen number of monthly instalments and wires the
' form's toolbar and field events to shared record operations. fazerCopia builds an in-memory
' table through AdicionaColuna, fills it through addRowList and shows it in TelaMultiploPgto
' before inserting each row. All three share the form-level dsMultiploPgto, dt and ItemDataRow
' fields, so the table must exist before any row is added. Choosing a supplier fills the tax
' fields from the ComCLS.Retorno slots, and editing the creditor or the first account-plan field
' clears the fields that depend on it.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraEditors
Imports Util
Imports System.Windows.Forms
Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True after the rows are inserted and the grid is refreshed, and also when
    ''' TelaMultiploPgto returns False. The guards, a cancelled count, a failed insert or refresh,
    ''' and any exception all leave the result False.
    ''' </summary>
    Private Function fazerCopia() As Boolean
        fazerCopia = False
        Try
            If Nao_Manipulavel = True Then
                MsgBox("Este registro não pode ser não pode ser manipulado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If Trim(Me.txtNumeroControle.Text) = "" Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The number typed here is read back later from ComCLS.RespostaInputBox, both for the
            ' loop count and for the final message.
            If ComCLS.TelaInputBoxPadrao("Quantas conta iguais a esta deseja criar ?", "Várias Contas", 1, 100) = False Then
                Return False
            End If
            ' Finally also runs on the early exits above, so it resets the cursor and calls
            ' FrmEvento even when this call was never reached.
            Cursor.Current = Cursors.WaitCursor
            FrmEvento()
            Dim DataAgora As Date
            ' An empty emission date becomes today at midnight. Any other text is converted
            ' implicitly, and text that is not a date throws into the Catch.
            If Trim(txtDataEmissao.Text) = "" Then
                DataAgora = Now.Date
            Else
                DataAgora = txtDataEmissao.Text
            End If

            Dim DataProximoMes As DateTime
            Dim DataBaseVcto As DateTime
            ' With no due date the base is Now including the time of day, unlike the emission
            ' date, which drops it.
            If Trim(txtDataVcto.Text) = "" Then
                DataBaseVcto = Now
            Else
                DataBaseVcto = CDate(txtDataVcto.Text)
            End If
            ' The first instalment falls one month after the base due date. For example, a due
            ' date of 10 Mar gives 10 Apr for row 1, and the loop then uses offset 2 to give 10
            ' May for row 2.
            DataProximoMes = DateAdd(DateInterval.Month, 1, DataBaseVcto)

            ' A new DataSet is built on every call, so rows staged by an earlier copy are
            ' discarded.
            dsMultiploPgto = New DataSet
            dt = New DataTable
            dsMultiploPgto.Tables.Clear()
            dt.TableName = "Pedido"

            ' The type codes map to DateTime (3), String (2) and Decimal (1) in AdicionaColuna.
            ' These column names must match the ones read by addRowList and by the insert loop
            ' below.
            AdicionaColuna(dt, "Data Emissão", 3)
            AdicionaColuna(dt, "Data Vencimento", 3)
            AdicionaColuna(dt, "", 2)
            AdicionaColuna(dt, "Valor", 1)
            AdicionaColuna(dt, "Documento", 2)
            AdicionaColuna(dt, "Histórico", 2)
            dsMultiploPgto.Tables.Add(dt)
            For f = 1 To CInt(ComCLS.RespostaInputBox)
                ' The dates and the money value travel through String parameters, and the typed
                ' columns convert them back when the row is filled.
                addRowList(DataProximoMes, C_moneyCampo(txtValor.Text), txtDocumento.Text, txtHistorico.Text, DataAgora)
                ' Each instalment is one month after the previous one, counted from the due date,
                ' and DateAdd clamps to the month's last day. For example, 31 Jan gives 28 Feb (29
                ' in a leap year), then 31 Mar.
                DataProximoMes = DateAdd(DateInterval.Month, f + 1, DataBaseVcto)
            Next

            ' When TelaMultiploPgto returns False, nothing is inserted, but the function still
            ' returns True.
            If TelaMultiploPgto(False, 0) = False Then
                Return True
            End If


            ' Index 0 gives an empty string, and indexes 1 to 3 give "0" to "2". With no selection
            ' (index -1), tf_modalidade stays Nothing.
            Dim tf_modalidade As String
            Select Case cbModalidade.SelectedIndex
                Case 0
                    tf_modalidade = ""
                Case 1
                    tf_modalidade = 0
                Case 2
                    tf_modalidade = 1
                Case 3
                    tf_modalidade = 2
            End Select
            ' Rows are inserted in table order, and the first failed insert returns False. Rows
            ' already inserted by this loop are not undone here.
            For f = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                If ComCLS.ContaPagarInsert(Config.ConexaoDados, Config.ConfigUsuarioNome, dsMultiploPgto.Tables(0).Rows(f)("Data Emissão"), dsMultiploPgto.Tables(0).Rows(f)("Data Vencimento"), txtCredor.Text, dsMultiploPgto.Tables(0).Rows(f)("Valor"), txtBanco.Text, dsMultiploPgto.Tables(0).Rows(f)("Documento"), chkInvestimento.Checked, txtCodigoBarras.Text, txtPlanoContas1.Text, txtPlanoContas2.Text, dsMultiploPgto.Tables(0).Rows(f)("Histórico"), ConfigLoja, False, 0, Config.TemWEB, chkFrete.Checked, txtCNPJ.Text, txtIE.Text, txtUF.Text, txtModeloNF.Text, txtSerieNF.Text, txtSubserieNF.Text, txtCFOP.Text, txtBaseCalculo.Text, txtIsenta.Text, txtOutras.Text, tf_modalidade, txtValorICMS.Text, "", Nothing, False) = False Then
                    Return False
                End If
            Next
            ' The count typed earlier, not the number of rows inserted, decides between the
            ' singular and the plural message.
            If C_dblCampo(ComCLS.RespostaInputBox) = 1 Then
                MsgBox("Copia gerada com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            Else
                MsgBox("Copias geradas com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            End If

            ' With TemWEB set, the grid is only unbound instead of reloaded through PreencheGrade.
            If Config.TemWEB = True Then
                Me.GridControl2.DataSource = Nothing
                Return True
            Else
                If PreencheGrade() = True Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            FrmEvento()
        End Try
    End Function
    ''' <summary>
    ''' A Tipo outside 1 to 3 leaves the column at the default DataColumn type, String. If Add
    ''' throws, for example on a duplicate column name, the error is shown and the result is False.
    ''' </summary>
    Private Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim dc As New DataColumn
            dc.ColumnName = Coluna
            Select Case Tipo
                Case 1 'decimal
                    dc.DataType = System.Type.GetType("System.Decimal")
                Case 2 'string
                    dc.DataType = System.Type.GetType("System.String")
                Case 3
                    dc.DataType = System.Type.GetType("System.DateTime")
            End Select

            Datatable1.Columns.Add(dc)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reuses the shared ItemDataRow field and needs dsMultiploPgto.Tables(0) to already hold these
    ''' column names. The unnamed column is left DBNull. A value the typed column cannot convert
    ''' shows a message and returns False, which fazerCopia does not check.
    ''' </summary>
    Private Function addRowList(ByVal dayVencimento As String, ByVal Valor As String, ByVal Documento As String, ByVal Historico As String, ByVal dayEmissao As String) As Boolean
        addRowList = False
        Try
            ItemDataRow = dsMultiploPgto.Tables(0).NewRow
            ItemDataRow("Data Emissão") = dayEmissao
            ItemDataRow("Data Vencimento") = dayVencimento
            ItemDataRow("Valor") = Valor
            ItemDataRow("Documento") = Documento
            ItemDataRow("Histórico") = Historico
            dsMultiploPgto.Tables(0).Rows.Add(ItemDataRow)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' F2 opens the CFOP picker bound to txtCFOP. Backspace clears the whole field to Nullo rather
    ''' than deleting a single character.
    ''' </summary>
    Private Sub txtCFOP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCFOP.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("CFOP", Me.txtCFOP, "", True, "", "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
                Me.txtCFOP.Text = Nullo
                e.Handled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter calls BotaoInserir while EmGravando is True and BotaoGravar otherwise.
    ''' </summary>
    Private Sub cbModalidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbModalidade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If EmGravando = True Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The result slots are reset before the picker opens so values from an earlier lookup cannot
    ''' leak into this supplier. Retorno3, 4 and 5 fill CNPJ, IE and UF. The plan fields take
    ''' Retorno6 and 7 only when they are empty.
    ''' </summary>
    Private Sub FornecedorSelect()
        Try
            ComCLS.Retorno2 = Nullo
            ComCLS.Retorno3 = Nullo
            ComCLS.Retorno4 = Nullo
            ComCLS.Retorno5 = Nullo
            ComCLS.Retorno6 = Nullo
            ComCLS.Retorno7 = Nullo
            TelaEscolheItem("Fornecedor", txtCredor, "", True, "", "")
            ' If the picker changed txtCredor, CredorBack has already cleared these fields, so
            ' they must be filled after the picker returns.
            txtIE.Text = ComCLS.Retorno4
            txtCNPJ.Text = ComCLS.Retorno3
            txtUF.Text = ComCLS.Retorno5
            If txtPlanoContas1.Text = Nullo Then
                txtPlanoContas1.Text = ComCLS.Retorno6
            End If
            If txtPlanoContas2.Text = Nullo Then
                txtPlanoContas2.Text = ComCLS.Retorno7
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the creditor wipes CNPJ, IE and UF so they cannot stay attached to a different
    ''' supplier.
    ''' </summary>
    Private Sub txtCredor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCredor.TextChanged
        Try
            CredorBack()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CredorBack()
        Try
            txtCNPJ.Text = Nullo
            txtIE.Text = Nullo
            txtUF.Text = Nullo
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus to the second account-plan field.
    ''' </summary>
    Private Sub txtDocumento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDocumento.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtPlanoContas2.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' LimpaPlano2 is set back to True after every change. Code that sets it to False therefore
    ''' stops the clearing of plan 2 for one change only.
    ''' </summary>
    Private Sub txtPlanoContas1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlanoContas1.TextChanged
        Try
            If LimpaPlano2 = True Then
                txtPlanoContas2.Text = Nullo
            End If
            LimpaPlano2 = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ' Navigation is ignored while a record is being edited (EmGravando True).
            If EmGravando = True Then Exit Sub
            ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            ' Same guard as btnProximo: AnteriorRegistro is skipped while EmGravando is True.
            If EmGravando = True Then Exit Sub
            AnteriorRegistro()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuEfetuaPgto_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEfetuaPgto.ItemClick
        Try
            EfetuaPgtoConta()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuCancelaPgto_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaPgto.ItemClick
        Try
            CancelaPagamento()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuNovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            ' Passes txtBuscaRapida with False to LimpaeFoco to move focus to the quick search
            ' field.
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCriaOutraIgual_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCriaOutraIgual.ItemClick
        Try
            ' The Boolean result is discarded, because fazerCopia reports success and errors
            ' through its own message boxes.
            fazerCopia()
        Catch ex As Exception
        End Try
    End Sub
End Class
