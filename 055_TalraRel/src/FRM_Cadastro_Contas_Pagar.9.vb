' Creates repeated copies of the payable account currently shown on the form, and keeps the
' creditor and account-plan fields consistent while the user edits it. fazerCopia asks how many
' copies to make, then builds one table row per copy through AdicionaColuna and addRowList, with
' due dates a month apart. It shows that table in TelaMultiploPgto, inserts each row with
' UsarCLS.ContaPagarInsert, and refreshes the grid. The copy routines share dsMultiploPgto, dt and
' ItemDataRow, so the table must be rebuilt before rows are added. The key and text-change
' handlers fill or clear the CNPJ, IE, UF and plan fields.
Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Código gerado pelo Windows Form Designer "

#End Region

    'Fazer REPETIR automaticamente
    Private Function fazerCopia() As Boolean
        Dim FIMdata As Date
        Dim modalidade As String
        Dim INICIOdata As Date
        Dim BASEdata As Date

        ' The result starts as False. Every refusal, failed insert or caught exception before a
        ' True assignment therefore reports failure.
        fazerCopia = False

        Try
            If Nao_Manipulavel = True Then
                MsgBox("Este registro não pode ser não pode ser manipulado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            If Trim(txtNumeroControle.Text) = "" Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The loop below runs once for each unit in UsarCLS.RespostaInputBox, the answer to
            ' this prompt. A False return from the prompt ends the copy before anything is built.
            If UsarCLS.TelaInputBoxPadrao("Quantas conta iguais a esta deseja criar ?", "Várias Contas", "1", 100) = False Then
                fazerCopia = False
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor
            FrmEvento()

            ' With no due date, emission is today and the first copy falls due one month from now.
            ' Otherwise emission comes from txtDataEmissao, or today if that is blank, and the
            ' first copy falls due one month after the typed due date. CDate throws on unparseable
            ' text, and the Catch below handles it.
            If Trim(txtDataVcto.Text) = "" Then
                INICIOdata = Now.Date
                BASEdata = Now
                FIMdata = DateAdd(DateInterval.Month, 1, BASEdata)
            Else
                If Trim(txtDataEmissao.Text) = "" Then INICIOdata = Now.Date Else INICIOdata = CDate(txtDataEmissao.Text)
                BASEdata = CDate(txtDataVcto.Text)
                FIMdata = DateAdd(DateInterval.Month, 1, BASEdata)
            End If

            ' A fresh DataSet and table are built on each call, so rows from an earlier copy never
            ' reach this one.
            dsMultiploPgto = New DataSet
            dt = New DataTable
            dsMultiploPgto.Tables.Clear()
            dt.TableName = "Pedido"
            AdicionaColuna(dt, "Data Emissão", 3) 'date
            AdicionaColuna(dt, "Data Vencimento", 3) 'date
            AdicionaColuna(dt, "", 2) 'string
            AdicionaColuna(dt, "Valor", 1) 'decimal
            AdicionaColuna(dt, "Documento", 2) 'string
            AdicionaColuna(dt, "Histórico", 2) 'string
            dsMultiploPgto.Tables.Add(dt)

            For index As Integer = 1 To CInt(UsarCLS.RespostaInputBox)
                ' addRowList takes the due date first and the emission date last. Value, document
                ' and history are the same on every row, and only the dates differ.
                addRowList(CStr(FIMdata), C_moneyCampo(txtValor.Text), CStr(txtDocumento.Text), CStr(txtHistorico.Text), CStr(INICIOdata))
                ' Each copy falls due one month after the last. Due 15/01 with 3 copies gives
                ' 15/02, 15/03 and 15/04. Each date is counted from the original due date, so from
                ' 31/01 this gives 28/02, then 31/03 and so on.
                FIMdata = DateAdd(DateInterval.Month, index + 1, BASEdata)
            Next

            ' When TelaMultiploPgto returns False, nothing is inserted, yet the function still
            ' returns True.
            If TelaMultiploPgto(False, CStr(0)) = False Then
                fazerCopia = True
                Exit Function
            End If

            ' Combo indexes 1 to 3 are sent as the index minus one, so index 2 becomes "1". Index
            ' 0 sends no modality code.
            Select Case cbModalidade.SelectedIndex
                Case 0
                    modalidade = ""
                Case 1
                    modalidade = CStr(0)
                Case 2
                    modalidade = CStr(1)
                Case 3
                    modalidade = CStr(2)
            End Select


            ' Each row may have been edited in TelaMultiploPgto, so its dates, value, document and
            ' history come from the table. Every other field comes from the form. The first failed
            ' insert returns False, and rows already inserted are not removed here.
            For Item As Integer = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                If UsarCLS.ContaPagarInsert(UsarCLS.ConexaoDados, _
                UsarCLS.ConfigUsuarioNome, _
                CStr(dsMultiploPgto.Tables(0).Rows(Item).Item("Data Emissão")), _
                CStr(dsMultiploPgto.Tables(0).Rows(Item).Item("Data Vencimento")), _
                CStr(txtCredor.Text), _
                CStr(dsMultiploPgto.Tables(0).Rows(Item).Item("Valor")), _
                CStr(txtBanco.Text), _
                CStr(dsMultiploPgto.Tables(0).Rows(Item).Item("Documento")), _
                CBool(chkInvestimento.Checked), _
                CStr(txtCodigoBarras.Text), _
                CStr(txtPlanoContas1.Text), _
                CStr(txtPlanoContas2.Text), _
                CStr(dsMultiploPgto.Tables(0).Rows(Item).Item("Histórico")), _
                CStr(UsarCLS.ConfigLoja), _
                CBool(False), _
                CStr(0), _
                UsarCLS.TemWEB, _
                CBool(chkFrete.Checked), _
                CStr(txtCNPJ.Text), _
                CStr(txtIE.Text), _
                CStr(txtUF.Text), _
                CStr(txtModeloNF.Text), _
                CStr(txtSerieNF.Text), _
                CStr(txtSubserieNF.Text), _
                CStr(txtCFOP.Text), _
                CStr(txtBaseCalculo.Text), _
                CStr(txtIsenta.Text), _
                CStr(txtOutras.Text), _
                CStr(modalidade), _
                CStr(txtValorICMS.Text), _
                CStr("") _
                ) = False Then
                    fazerCopia = False
                    Exit Function
                End If
            Next

            ' The message is singular only when exactly one copy was requested.
            If C_dblCampo(UsarCLS.RespostaInputBox) = 1 Then
                MsgBox("Copia gerada com sucesso !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Else
                MsgBox("Copias geradas com sucesso !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            End If

            ' With TemWEB the grid is only cleared. Otherwise the result depends on whether
            ' PreencheGrade reloads it.
            If UsarCLS.TemWEB = True Then
                GridControl2.DataSource = Nothing
                fazerCopia = True
            Else
                If PreencheGrade() = True Then
                    fazerCopia = True
                    Exit Function
                Else
                    fazerCopia = False
                    Exit Function
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every exit, including the early Exit Function paths, so the cursor
            ' is always restored.
            Cursor.Current = Cursors.Default
            FrmEvento()
        End Try
    End Function

    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 String and 3 DateTime. Any other value leaves the DataColumn default
    ''' type. Adding a duplicate column name throws, and the exception is shown and returns False.
    ''' </summary>
    Private Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        ' RotinaErro records which routine is running.
        UsarCLS.RotinaErro = "AdicionaColuna"

        Try
            Dim column As New DataColumn

            column.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    column.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    column.DataType = System.Type.GetType("System.String")
                Case 3
                    column.DataType = System.Type.GetType("System.DateTime")
            End Select

            'adiciona a coluna ao datatable
            Datatable1.Columns.Add(column)

            AdicionaColuna = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Values arrive as text, and the row converts them to the column types. For example, "10,50"
    ''' becomes a Decimal under a comma-decimal culture. Text that doesn't convert throws, and the
    ''' message is shown with a False result.
    ''' </summary>
    Private Function addRowList(ByVal dayVencimento As String, ByVal Valor As String, ByVal Documento As String, ByVal Historico As String, ByVal dayEmissao As String) As Boolean

        addRowList = False

        Try

            ' The row is built against the shared dsMultiploPgto, so that table must already exist
            ' with these five named columns.
            ItemDataRow = dsMultiploPgto.Tables(0).NewRow
            ItemDataRow.Item("Data Emissão") = CStr(dayEmissao)
            ItemDataRow.Item("Data Vencimento") = CStr(dayVencimento)
            ItemDataRow.Item("Valor") = CStr(Valor)
            ItemDataRow.Item("Documento") = CStr(Documento)
            ItemDataRow.Item("Histórico") = CStr(Historico)
            dsMultiploPgto.Tables(0).Rows.Add(ItemDataRow)

            addRowList = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub txtCFOP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCFOP.KeyDown
        Try

            ' F2 opens the CFOP chooser to fill txtCFOP. Backspace clears the whole code instead
            ' of one character. Handled stays False, so the key still reaches the control.
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("CFOP", txtCFOP, "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
                txtCFOP.Text = Nullo
                e.Handled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cbModalidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbModalidade.KeyDown
        Try

            ' Enter inserts a new record while EmGravando is set, and saves the current one
            ' otherwise.
            If e.KeyCode = Keys.Enter Then
                If EmGravando Then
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

    Private Sub FornecedorSelect()
        Try
            ' Retorno2 to Retorno7 are cleared first, so values left from an earlier pick are not
            ' copied when the chooser returns without a choice.
            UsarCLS.Retorno2 = Nullo
            UsarCLS.Retorno3 = Nullo
            UsarCLS.Retorno4 = Nullo
            UsarCLS.Retorno5 = Nullo
            UsarCLS.Retorno6 = Nullo
            UsarCLS.Retorno7 = Nullo

            TelaEscolheItem("Fornecedor", txtCredor, "")
            ' If the chooser changes txtCredor, its TextChanged handler clears CNPJ, IE and UF.
            ' These assignments must therefore come after the chooser. Errors in this routine are
            ' ignored silently.
            txtIE.Text = UsarCLS.Retorno4
            txtCNPJ.Text = UsarCLS.Retorno3
            txtUF.Text = UsarCLS.Retorno5
            ' The plan fields are filled from the supplier only when empty, so a plan the user
            ' already typed is kept.
            If txtPlanoContas1.Text = Nullo Then
                txtPlanoContas1.Text = UsarCLS.Retorno6
            End If
            If txtPlanoContas2.Text = Nullo Then
                txtPlanoContas2.Text = UsarCLS.Retorno7
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCredor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCredor.TextChanged
        Try
            ' Any change to the creditor wipes its tax data, so CNPJ, IE and UF never belong to a
            ' different supplier.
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

    Private Sub txtDocumento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDocumento.KeyDown
        Try
            ' Enter moves straight to the second plan field.
            If e.KeyCode = Keys.Enter Then
                txtPlanoContas2.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub txtPlanoContas1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlanoContas1.TextChanged
        Try
            ' Each change to plan 1 clears plan 2. Setting LimpaPlano2 to False skips just the
            ' next clearing, because the flag is reset to True right after.
            If LimpaPlano2 = True Then
                txtPlanoContas2.Text = Nullo
            End If
            LimpaPlano2 = True
        Catch ex As Exception
        End Try
    End Sub


End Class
