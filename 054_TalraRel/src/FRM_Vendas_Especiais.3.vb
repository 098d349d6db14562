Partial Public Class FRM_Vendas_Especiais
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Form "
    Private Sub FRM_Vendas_Especiais_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' FrmLoad catches its own exceptions and then returns False, so any load failure
            ' closes the form.
            If Not FrmLoad() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        FrmLoad = False

        Try

            FrmErase()

            lblNomeProduto.Caption = NomeProduto

            ' The composition grid loads first. If it fails, product data is never queried.
            If Not GridLoadModulo(Config.ConexaoDados, gcEspecial, "Execute Composicao_Select " & crtNumero(CodigoProduto) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja) & "," & crtBooleano(True), False) Then
                FrmLoad = False
                Exit Function
            End If

            ' Verificar se Exibe Adicional Em Cascata , Max e Min Quantidade Adicionais
            If Not ComCLS.CampoOptional(Config.ConexaoDados, "Execute Produto_Seleciona_Dados " & crtNumero(CodigoProduto) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), _
                                         False, True, "Exibe Adicional em Cascata", "Quantidade Maxima Adicionais", "Quantidade Minima Adicionais") Then
                FrmLoad = False
                Exit Function
            End If

            AdicionalCascata = C_boolCampo(ComCLS.Retorno1)
            qMaximo = C_dblCampo(ComCLS.Retorno2)
            qMinimo = C_dblCampo(ComCLS.Retorno3)


            ' When the product's cascade flag equals 1 and the caller did not set EspecialCascata,
            ' loading stops here and the extras grid stays empty. qColuna then sums no rows, so
            ' with qMaximo > 0, confirming always brings up the "fewer than maximum" prompt.
            If AdicionalCascata = 1 And Not EspecialCascata Then
                FrmLoad = True
                Exit Function
            End If

            ' Linha de Cima
            If GridLoadModulo(Config.ConexaoDados, gcAdicional, "Execute Adicional_Select " & crtNumero(CodigoProduto) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja) & "," & crtBooleano(True), False) Then
                ' Only a successful extras load returns True. Failure falls through to False and
                ' the form closes.
                FrmLoad = True
                Exit Function
            End If

            FrmLoad = False

        Catch ex As System.Exception

            MsgBox(ex.Message)

        End Try
    End Function
#End Region

#Region " Form Fim "
    Private Sub FRM_Vendas_Especiais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub FrmClose()
        Try

            ' The second button (No) is the default, so pressing Enter does not close the screen.
            If MsgBox("Encerrar essa tela ?", vbYesNo + vbQuestion + vbDefaultButton2, Config.paf_nome) = vbYes Then
                FrmErase()
                Me.Close()
            End If

        Catch ex As System.Exception
        End Try
    End Sub
#End Region

#Region " Form Erase "
    Sub FrmErase()
        Try

            ' The font is reset to the short-text size here, the same one TextChanged picks for 66
            ' characters or fewer.
            txtExibe.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

            EmBranco(txtExibe)
            EmBranco(lblNomeProduto)

            gcAdicional.DataSource = Nothing
            gcEspecial.DataSource = Nothing

        Catch ex As System.Exception
        End Try
    End Sub
#End Region

#Region " Form Enter "
    Private Function FrmSelect(ByVal Controle As Object) As Boolean
        FrmSelect = False

        Try

            ' Negative row handles are not data rows, so nothing is changed for them.
            If Controle.FocusedRowHandle < 0 Then
                FrmSelect = False
                Exit Function
            End If

            ' A row with a blank "Nome Produto" cannot be selected.
            If Trim(Controle.GetRowCellDisplayText(Controle.FocusedRowHandle, "Nome Produto")) <> "" Then
                FrmSelect = True
                Exit Function
            End If

            FrmSelect = False

        Catch ex As System.Exception

            MsgBox(ex.Message)

        End Try
    End Function
#End Region

#Region " Form Update "
    Private Sub UpdateLinha1(ByVal Completo As Boolean)
        Try

            ' The cell editor's value is posted and the row is committed before the note is
            ' rebuilt. Otherwise TextoExibe would read the value from before the click.
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()
            System.Windows.Forms.SendKeys.Send("{Tab}")
            FrmEvento()

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub UpdateLinha2(ByVal Completo As Boolean)
        Try

            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
            System.Windows.Forms.SendKeys.Send("{Tab}")
            FrmEvento()

        Catch ex As System.Exception
        End Try
    End Sub
#End Region


#Region " GridView1 "
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try

            With GridView1.FocusedColumn.FieldName

                Select Case .ToString

                    Case "Mais"

                        CampoColuna(True, True)

                    Case "Menos"

                        CampoColuna(False, True)

                End Select

            End With

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try

            ' A double-click confirms with the same validation as OK, except on the + and - columns.
            Select Case GridView1.FocusedColumn.FieldName
                Case "Mais", "Menos"
                    Exit Sub
            End Select
            FinalizaEspecial()

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub CampoColuna(ByVal sOma As Boolean, ByVal Click As Boolean)

        Try

            If FrmSelect(GridView1) Then

                If sOma = True Then

                    ' An extra flagged "Um Adicional" is capped at one unit, so + does nothing
                    ' once its quantity is 1.
                    If C_dblCampo(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) = 1 AndAlso GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Um Adicional") = True Then
                        Exit Sub
                    End If

                    If qMaximo > 0 Then

                        ' qColuna sums the quantities across all rows, not the number of distinct
                        ' extras. For example, with qMaximo 3 and rows at 2 and 1, the total is 3
                        ' and the click is refused. The check runs before the increment, so the +
                        ' button can never push the total past qMaximo.
                        If qColuna() >= qMaximo Then

                            MsgBox("Quantidade máxima de adicionais permitidos (" & qMaximo & ") atingida!", 0 + MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Sub

                        End If


                    End If


                    ' The increment happens only up to 98, so one row can never exceed 99.
                    If C_dblCampo(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) <= 98 Then

                        GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", C_dblCampo(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) + 1)

                    End If

                Else

                    If C_dblCampo(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) <> 0 Then

                        If C_dblCampo(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) = 1 Then

                            ' At 1, the cell is cleared instead of stored as 0.
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", "")

                        Else

                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", C_dblCampo(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) - 1)

                        End If

                    End If

                End If

            End If

        Catch ex As System.Exception

            MsgBox(ex.Message)

        Finally

            ' The Finally block also runs after the Exit Sub paths above, so the row is committed
            ' and the note rebuilt on every click, even a refused one.
            UpdateLinha1(False)
            TextoExibe()

        End Try

    End Sub
#End Region

#Region " GridView2 "
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try

            With GridView2.FocusedColumn.FieldName

                Select Case .ToString

                    Case "Marcado"

                        ColunaSpecial(True)

                End Select

            End With

        Catch ex As System.Exception
        End Try

    End Sub

    Private Sub ColunaSpecial(ByVal Click As Boolean)
        Try

            If FrmSelect(GridView2) Then

                ' The "x" marks an ingredient as kept. Clicking the cell toggles it between "x"
                ' and empty.
                If GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Marcado") = "x" Then
                    GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Marcado", "")
                Else
                    GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Marcado", "x")
                End If


            End If

        Catch ex As System.Exception

            MsgBox(ex.Message)

        Finally

            UpdateLinha2(False)
            TextoExibe()

        End Try

    End Sub
#End Region

#Region " GridView Texto Exibe "
    Private Function TextoExibe() As Boolean
        TextoExibe = False

        ' The note is rebuilt from both grids on every change rather than edited in place.
        txtExibe.Text = Nullo

        Try

            Dim i As Integer = 0
            Dim x As Integer = 0

            ' Todos Produtos ( Pizza a Mes )
            For i = 0 To GridView2.DataRowCount - 1

                ' A composition row whose "Marcado" cell is empty is an ingredient left out and is
                ' listed with "S/". Extras with a non-zero quantity follow with "C/". For example:
                ' "S/ Cebola, C/ (2) Bacon".
                If GridView2.GetRowCellDisplayText(i, "Marcado") = "" Then

                    TextoExibeADD("S/ " & GridView2.GetRowCellDisplayText(i, "Nome Produto"))

                End If

            Next


            ' Adicionais 
            For i = 0 To GridView1.DataRowCount - 1

                If C_dblCampo(GridView1.GetRowCellDisplayText(i, "Quantidade")) <> 0 Then

                    TextoExibeADD("C/ (" & GridView1.GetRowCellDisplayText(i, "Quantidade") & ")" & Space(1) & GridView1.GetRowCellDisplayText(i, "Nome Produto"))

                End If

            Next


            TextoExibe = True

        Catch ex As System.Exception

            MsgBox(ex.Message)

        End Try
    End Function

    Private Sub TextoExibeADD(ByVal Texto As String)
        Try

            If txtExibe.Text = "" Then
                txtExibe.Text = Texto
            Else
                txtExibe.Text &= ", " & Texto
            End If

        Catch ex As System.Exception

            MsgBox(ex.Message)

        End Try
    End Sub
#End Region

#Region " Pb Compo e Adicional "
    Private Sub btnSobeCompo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSobeCompo.Click
        Try
            AnteriorRegistro(GridView2)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub btnDesceCompo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesceCompo.Click
        Try
            ProximoRegistro(GridView2)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub btnSobeAdicional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSobeAdicional.Click
        Try
            AnteriorRegistro(GridView1)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub btnDesceAdicional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesceAdicional.Click
        Try
            ProximoRegistro(GridView1)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Function AnteriorRegistro(ByVal GridView As Object) As Boolean
        AnteriorRegistro = False

        Try

            If GridView.RowCount = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If

            ' Navigation works from the first selected row, not FocusedRowHandle, and stops at the
            ' first row.
            If GridView.GetSelectedRows()(0) = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If

            GridView.FocusedRowHandle = GridView.GetSelectedRows()(0) - 1

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

End Class
