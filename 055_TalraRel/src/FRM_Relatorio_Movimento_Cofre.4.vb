' Code-behind for a report form that fills a two-column paired dataset, exports the grids to
' Excel, HTML or text files, toggles the store grid's grouping and check marks, and lists cash
' registers for a store and date. The txtCampo text boxes form a chain of computed totals: each
' TextChanged handler writes a formatted result into another box, and that write raises the next
' handler. So typing in section 1 flows through to txtCampo1_19, which is copied into sections 2
' and 3. Section 3 also copies two of its inputs back into section 2. Two shared flags matter:
' arzLOAD suspends one step of the chain while loading, and ExpandeLoja remembers the last
' grouping toggle.
Imports ClassesSelleRioNet
Imports Pelvatra.PowerTouch
Imports Stimulsoft.Controls
Partial Public Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Adds one row to the first table of dsPGTO. Each text is split at the position given by its
    ''' Numero argument: the leading characters go to the Numero column and the remainder to the
    ''' Campo column. With Mid-style slicing, CampoUm "01Dinheiro" and NumeroUm "2" give "01" and
    ''' "Dinheiro". It returns True only after the row is added. Non-numeric position text makes
    ''' CInt/CDbl throw, which shows the message, adds no row and returns False.
    ''' </summary>
    Private Function LinhaDsADD(ByVal CampoUm As String, ByVal ValorUm As String, ByVal CampoDois As String, ByVal ValorDois As String, ByVal NumeroUm As String, ByVal NumeroDois As String) As Boolean

        LinhaDsADD = False

        Try

            Dim rowCampo As DataRow
            rowCampo = dsPGTO.Tables(0).NewRow()

            rowCampo("Numero Um") = FuncoesDados.Meio(CampoUm, 1, CInt(NumeroUm))
            rowCampo("Campo Um") = FuncoesDados.Meio(CampoUm, CDbl(NumeroUm) + 1, CampoUm.Length)
            rowCampo("Valor Um") = ValorUm
            ' A single-space column separates the two column pairs.
            rowCampo("Space") = Space(1)
            rowCampo("Numero Dois") = FuncoesDados.Meio(CampoDois, 1, CInt(NumeroDois))
            rowCampo("Campo Dois") = FuncoesDados.Meio(CampoDois, CDbl(NumeroDois) + 1, CampoDois.Length)
            rowCampo("Valor Dois") = ValorDois

            dsPGTO.Tables(0).Rows.Add(rowCampo)
            LinhaDsADD = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub CampoNegrito()

        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown


        Try
            ' A right click toggles between collapsing and expanding every group. ExpandeLoja
            ' records the last action taken here, not the grid's actual state.
            If e.Button = MouseButtons.Right Then
                If ExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandeLoja = True
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmColuna()

        Try
            If FrmLoading = False Then
                Dim aa As Integer = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every path, so the wait indicator and cursor are reset even after an
            ' error.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click

        Try
            ' Exports only when GridView1 has rows. The file name joins ExportaData and
            ' ExportaLoja after a fixed prefix. Excel export receives the grid control gcCampo,
            ' while the HTML and TXT exports receive the view itself.
            If GridView1.DataRowCount <> 0 Then
                FuncoesDados.ExportaRelatoriosExcel(gcCampo, "C:\Ms\SelleRioNet\Relatorios\", "RLT_Movimento_Cofre_" & ExportaData & ExportaLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click

        Try


            If GridView1.DataRowCount <> 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLT_Movimento_Cofre_" & ExportaData & ExportaLoja & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click

        Try


            If GridView1.DataRowCount <> 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLT_Movimento_Cofre_" & ExportaData & ExportaLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged

        Try
            If CheckEdit1.Checked = True Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ClickadoLoja(ByVal Value As Boolean)

        Try
            ' Writes the same Marcar value into each data row index that GridView5 reports.
            For I As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", Value)
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCampo1_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCampo1_2.TextChanged, txtCampo1_1.TextChanged

        Try
            ' Step 1 of the section 1 chain: 1_3 = 1_1 - 1_2 (100 - 30 = 70). Writing 1_3 raises
            ' the next handler.
            txtCampo1_3.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtCampo1_1.Text) - FuncoesDados.CDbl2(txtCampo1_2.Text))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCampo1_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCampo1_5.TextChanged, txtCampo1_4.TextChanged, txtCampo1_3.TextChanged
        Try
            ' 1_6 = 1_3 + 1_4 + 1_5. With 1_3 = 70, 1_4 = 10 and 1_5 = 0, the result is 80.
            txtCampo1_6.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtCampo1_3.Text) + FuncoesDados.CDbl2(txtCampo1_4.Text) + FuncoesDados.CDbl2(txtCampo1_5.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCampo1_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCampo1_6.TextChanged, txtCampo1_7.TextChanged, txtCampo1_9.TextChanged, txtCampo1_8.TextChanged, txtCampo1_10.TextChanged, txtCampo1_11.TextChanged, txtCampo1_12.TextChanged

        Try
            ' While arzLOAD is True, 1_13 is not recomputed. Values placed during loading
            ' therefore stay as loaded, and the rest of the chain continues from the loaded 1_13.
            If arzLOAD = False Then
                ' Subtracts the six deductions 1_7 to 1_12 from 1_6. With 80 and deductions
                ' totalling 20, 1_13 becomes 60.
                txtCampo1_13.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtCampo1_6.Text) - FuncoesDados.CDbl2(txtCampo1_7.Text) - FuncoesDados.CDbl2(txtCampo1_8.Text) - FuncoesDados.CDbl2(txtCampo1_9.Text) - FuncoesDados.CDbl2(txtCampo1_10.Text) - FuncoesDados.CDbl2(txtCampo1_11.Text) - FuncoesDados.CDbl2(txtCampo1_12.Text))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCampo1_13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCampo1_14.TextChanged, txtCampo1_13.TextChanged, txtCampo1_15.TextChanged

        Try
            ' 1_16 = 1_13 - 1_14 - 1_15.
            txtCampo1_16.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtCampo1_13.Text) - FuncoesDados.CDbl2(txtCampo1_14.Text) - FuncoesDados.CDbl2(txtCampo1_15.Text))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCampo1_16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCampo1_17.TextChanged, txtCampo1_16.TextChanged, txtCampo1_18.TextChanged

        Try
            ' 1_19 = 1_16 + 1_17 - 1_18. With 60, 5 and 0, the result is 65. That value then moves
            ' into sections 2 and 3.
            txtCampo1_19.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtCampo1_16.Text) + FuncoesDados.CDbl2(txtCampo1_17.Text) - FuncoesDados.CDbl2(txtCampo1_18.Text))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCampo2_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCampo2_5.TextChanged, txtCampo2_4.TextChanged, txtCampo2_3.TextChanged, txtCampo2_2.TextChanged, txtCampo2_1.TextChanged

        Try
            ' 2_6 = 2_1 + 2_2 + 2_3 - 2_4 + 2_5. 2_2, 2_3 and 2_5 are filled by other handlers, so
            ' this total changes whenever sections 1 or 3 change.
            txtCampo2_6.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtCampo2_1.Text) + FuncoesDados.CDbl2(txtCampo2_2.Text) + FuncoesDados.CDbl2(txtCampo2_3.Text) - FuncoesDados.CDbl2(txtCampo2_4.Text) + FuncoesDados.CDbl2(txtCampo2_5.Text))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCampo3_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCampo3_5.TextChanged, txtCampo3_4.TextChanged, txtCampo3_3.TextChanged, txtCampo3_2.TextChanged, txtCampo3_1.TextChanged

        Try
            ' 3_6 = 3_1 + 3_2 - 3_3 - 3_4 - 3_5.
            txtCampo3_6.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(txtCampo3_1.Text) + FuncoesDados.CDbl2(txtCampo3_2.Text) - FuncoesDados.CDbl2(txtCampo3_3.Text) - FuncoesDados.CDbl2(txtCampo3_4.Text) - FuncoesDados.CDbl2(txtCampo3_5.Text))
        Catch ex As Exception

        Finally
            ' These copies sit in Finally, so section 2 receives 3_3 and 3_4 even if the
            ' calculation above fails. Each copy raises the section 2 total again.
            txtCampo2_3.Text = txtCampo3_3.Text
            txtCampo2_5.Text = txtCampo3_4.Text
        End Try

    End Sub

    Private Sub txtCampo1_18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCampo1_19.TextChanged

        Try
            ' Feeds the section 1 result into section 2 (2_2) and section 3 (3_7). With 1_19 = 65,
            ' both boxes show 65.
            txtCampo2_2.Text = txtCampo1_19.Text
            txtCampo3_7.Text = txtCampo1_19.Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCampo3_11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCampo3_11.KeyDown

        Try

            ' Enter collapses the outlookOutro panel, calls FrmEvento and passes focus to
            ' txtCampo4_1. Handled stays False, so the key is not marked as consumed.
            If e.KeyCode = Keys.Enter Then
                outlookOutro.Collapsed = True
                FuncoesDados.FrmEvento()
                FuncoesDados.LimpaeFoco(txtCampo4_1, False)
                e.Handled = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try
            ' Any error from CarregaRelatorio is swallowed here.
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    Private Function CaixaExibe(ByVal arzLoja As String) As Boolean

        CaixaExibe = False
        ' Retorno1 is reset before the Try. A failed query therefore leaves no text from an
        ' earlier call, though a failure partway through the loop can leave partial text.
        FuncoesDados.UsarCLS.Retorno1 = FuncoesDados.Nullo
        Try
            Dim _Datasetreturno1 As New DataSet
            ' The store goes through crtNumero and the txtData text goes through crtData, and both
            ' are joined into the stored procedure call as "Execute CaixasemUso_Select
            ' <store>,<date>".
            _Datasetreturno1 = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, "Execute CaixasemUso_Select " & FuncoesDados.crtNumero(arzLoja) & "," & FuncoesDados.crtData(txtData.Text), False)

            For Ia As Integer = 0 To _Datasetreturno1.Tables(0).Rows.Count - 1
                ' A row is skipped if any of name, number or date is DBNull, so only complete rows
                ' are listed.
                If Not IsDBNull(_Datasetreturno1.Tables(0).Rows(Ia).Item("Nome Caixa")) And Not IsDBNull(_Datasetreturno1.Tables(0).Rows(Ia).Item("Numero Caixa")) And Not IsDBNull(_Datasetreturno1.Tables(0).Rows(Ia).Item("Data Caixa")) Then
                    ' Each kept row adds a line: CRLF, then the number formatted by crtNumeroFixo
                    ' with 2 and 0, then " - name (date)". Because each line starts with CRLF, the
                    ' text begins with a line break.
                    FuncoesDados.UsarCLS.Retorno1 &= vbCrLf & crtNumeroFixo(_Datasetreturno1.Tables(0).Rows(Ia).Item("Numero Caixa"), 2, 0)
                    FuncoesDados.UsarCLS.Retorno1 += " - " & _Datasetreturno1.Tables(0).Rows(Ia).Item("Nome Caixa")
                    FuncoesDados.UsarCLS.Retorno1 &= " (" & FuncoesDados.CDate2(_Datasetreturno1.Tables(0).Rows(Ia).Item("Data Caixa")) & ")"
                End If
            Next

            If Not _Datasetreturno1 Is Nothing Then _Datasetreturno1.Dispose()

            ' Returns True after the loop even when no rows were found. Only an exception, which
            ' shows its message, leaves the result False.
            CaixaExibe = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
