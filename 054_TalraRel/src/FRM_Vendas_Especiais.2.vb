' Runs the screen where the add-ons and compositions of a special item are picked, checked and
' confirmed before the form closes. The two grids share one switch: whichever panel is visible
' decides which grid the arrow keys, Space and +/- act on. Confirming by button, F2 or Enter goes
' through the same check. It requires a note on every chosen add-on whose product demands one,
' then keeps the total quantity within the minimum and maximum. Only when that check passes is
' FinalizouEspecial set and the form closed.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports RenroNex
Imports RalreTix.Models

Partial Public Class FRM_Vendas_Especiais
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"


#End Region

#Region "Declarações auxiliares"

    ''' <summary>
    ''' Holds the font currently assigned to txtExibe, so the next text change can dispose it after
    ''' a replacement is in place.
    ''' </summary>
    Private fonteExibe As Drawing.Font

#End Region

    ''' <summary>
    ''' Moves the focus one row down. It does nothing on an empty grid or when the first selected
    ''' row is already the last one. The view is late-bound, so any object with these members is
    ''' accepted.
    ''' </summary>
    Private Function ProximoRegistro(ByVal GridView As Object) As Boolean

        ProximoRegistro = False

        Try

            If GridView.RowCount = 0 Then
                ProximoRegistro = False
                Exit Function
            ElseIf GridView.GetSelectedRows()(0) + 1 = GridView.RowCount Then
                ProximoRegistro = False
                Exit Function
            End If

            GridView.FocusedRowHandle = GridView.GetSelectedRows()(0) + 1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#Region "Botões"

    ''' <summary>
    ''' Copies the typed text into ObservacaoProduto before validating, so the text is stored even
    ''' if the check then keeps the form open. Any exception here is swallowed without a message.
    ''' </summary>
    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_Touch.Click
        Try
            ObservacaoProduto = txtExibe.Text
            FinalizaEspecial()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The single exit path for confirming. The flag is set before Close so code reading
    ''' FinalizouEspecial after the form closes sees the choice as accepted.
    ''' </summary>
    Private Function FinalizaEspecial() As Boolean

        FinalizaEspecial = False

        Try

            If qContabiliza() = False Then
                FinalizaEspecial = False
                Exit Function
            End If

            FinalizouEspecial = True
            Close()
            FinalizaEspecial = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Text of up to 66 characters uses 18 pt; a 67-character text drops to 9.75 pt. A new font is
    ''' built on every keystroke. The old one is disposed only after txtExibe holds the new one, so
    ''' the control never points at a disposed font.
    ''' </summary>
    Private Sub txtExibe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExibe.TextChanged
        Try
            Dim fonteAnterior As Drawing.Font = fonteExibe
            If txtExibe.Text.Length <= 66 Then
                fonteExibe = New Drawing.Font("Arial", 18, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Else
                fonteExibe = New Drawing.Font("Arial", 9.75, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            End If
            txtExibe.Font = fonteExibe
            If fonteAnterior IsNot Nothing Then fonteAnterior.Dispose()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Rotinas"

    ''' <summary>
    ''' True only when the primary screen is at most 850 wide and at most 650 high. For example,
    ''' 800x600 gives True, while 1024x600 gives False. After an error it shows the message and
    ''' returns the default False.
    ''' </summary>
    Private Function frmSize() As Boolean
        Try
            Dim TotalWidth = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
            Dim TotalHeight = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
            If TotalWidth <= 850 And TotalHeight <= 650 Then
                frmSize = True
                Exit Function
            End If
            frmSize = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Validates the grid before the form may close; every rejection returns False and leaves the
    ''' form open.
    ''' </summary>
    Private Function qContabiliza() As Boolean
        qContabiliza = False
        Try
            Dim TotalOcorrencia As Integer
            ' The total is taken before the row loop, so notes added during the loop don't change
            ' it.
            TotalOcorrencia = qColuna()
            Dim I As Integer = 0

            For I = 0 To GridView1.DataRowCount - 1

                ' An empty quantity counts as 0. Any value that Int16 conversion rejects ends in
                ' the Catch below, which shows the message and returns False.
                Dim q As Object = IIf(CType(GridView1.GetRowCellValue(I, "Quantidade"), Object).ToString = String.Empty, 0, CType(GridView1.GetRowCellValue(I, "Quantidade"), Object).ToString)
                Dim qErv As Integer = Convert.ToInt16(q)

                If qErv > 0 Then
                    Dim cod As String = GridView1.GetRowCellValue(I, "Código Adicional")
                    Dim nome As String = GridView1.GetRowCellValue(I, "Nome Produto")
                    Dim obsProd As String = GridView1.GetRowCellValue(I, "Observação")

                    ' A non-numeric code is replaced with 0 so the SQL text stays a valid numeric
                    ' comparison.
                    If Not IsNumeric(cod) Then cod = "0"
                    Dim Sql As String = "SELECT [Exige Observação] FROM [Estoque] WHERE [Código Produto] = " & cod
                    FuncoesDados.ComCLS.ProcuraCampos1("Exige Observação", Config.ConexaoDados, Sql, False)
                    Dim excecao As Boolean = Convert.ToBoolean(FuncoesDados.ComCLS.Retorno1)
                    ' A product flagged in Estoque as requiring a note opens the note screen for
                    ' that row. Checking stops if the row still has no note afterwards.
                    If excecao And obsProd.Trim = String.Empty Then
                        MsgBox("Produto " & nome & " exige observação! Favor inserir observação!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        ChamaTelaObs(I)
                        If GridView1.GetRowCellDisplayText(I, "Observação").Trim = String.Empty Then Exit Function
                    End If
                End If
            Next

            ' A limit of 0 or less disables that side of the check.
            If qMinimo > 0 Then
                If TotalOcorrencia < qMinimo Then
                    MsgBox("Quantidade de adicionais escolhidos (" & TotalOcorrencia & ") é menor que o valor mínimo permitido (" & qMinimo & ")!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If
            If qMaximo > 0 Then
                If TotalOcorrencia > qMaximo Then
                    MsgBox("Quantidade de adicionais escolhidos (" & TotalOcorrencia & ") é maior que o valor máximo permitido (" & qMaximo & ")!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                ElseIf TotalOcorrencia < qMaximo And TotalOcorrencia > qMinimo Then
                    If MsgBox("Quantidade de adicionais escolhidos (" & TotalOcorrencia & ") é menor que o valor máximo permitido (" & qMaximo & "), deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                        qContabiliza = False
                        Exit Function
                    End If
                End If
            End If
            qContabiliza = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds up the Quantidade column of every data row. The result is assigned only after the loop,
    ''' so after an error the function returns 0.
    ''' </summary>
    Private Function qColuna() As Integer
        Try
            Dim i As Integer = 0
            Dim TotalOcorrencia As Integer = 0
            For i = 0 To GridView1.DataRowCount - 1
                TotalOcorrencia += FuncoesDados.C_dblCampo(CType(GridView1.GetRowCellValue(i, "Quantidade"), Object))
            Next
            qColuna = TotalOcorrencia
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Keeps exactly one of the two panels visible. AnalisaKeyDown reads this visibility to pick
    ''' its target grid, so the panels act as the form's current-grid state.
    ''' </summary>
    Private Sub SetFocus(ByVal Adicionais As Boolean)
        Try
            If Adicionais Then
                pnlComposicoes.Visible = False
                pnlAdicional.Visible = True
            Else
                pnlComposicoes.Visible = True
                pnlAdicional.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Eventos"

#Region "Grids"

    Private Sub GridView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.GotFocus
        SetFocus(True)
    End Sub

    Private Sub GridView2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.GotFocus
        SetFocus(False)
    End Sub


#End Region

#Region "Tela"


#End Region

#Region "Teclado"
    ''' <summary>
    ''' Maps keys to actions. Up and Down move within the grid of the visible panel, and Left and
    ''' Right switch panels. Space works only on compositions and +/- only on add-ons; F2 and Enter
    ''' try to finish. The Click parameter isn't read.
    ''' </summary>
    Private Sub AnalisaKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs, ByVal Click As Boolean)
        Try
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView
            If pnlAdicional.Visible = True Then
                gridView = GridView1
            Else
                gridView = GridView2
            End If

            If e.KeyCode = Keys.Up Then
                e.Handled = True
                AnteriorRegistro(gridView)
            ElseIf e.KeyCode = Keys.Down Then
                e.Handled = True
                ProximoRegistro(gridView)
            ElseIf e.KeyCode = Keys.Left Then
                e.Handled = True
                SetFocus(False)
            ElseIf e.KeyCode = Keys.Right Then
                e.Handled = True
                SetFocus(True)
            ElseIf e.KeyCode = Keys.Space Then
                e.Handled = True
                If pnlComposicoes.Visible = True Then
                    ColunaSpecial(False)
                End If
            ElseIf e.KeyCode = Keys.Add Then
                e.Handled = True
                If pnlAdicional.Visible = True Then
                    CampoColuna(True, False)
                End If
            ElseIf e.KeyCode = Keys.Subtract Then
                e.Handled = True
                If pnlAdicional.Visible = True Then
                    CampoColuna(False, False)
                End If
            ElseIf e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Enter Then
                e.Handled = True
                FinalizaEspecial()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every key as handled before mapping it, so the grid's own key processing is suppressed
    ''' even for keys AnalisaKeyDown ignores.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        e.Handled = True
        AnalisaKeyDown(e, False)
    End Sub

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        e.Handled = True
        AnalisaKeyDown(e, False)
    End Sub

#End Region

#Region "Barra de Ferramentas"


    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub


#End Region


#End Region

    ''' <summary>
    ''' Errors here are written to the error log instead of being shown to the user.
    ''' </summary>
    Private Sub btnObservacaoDigitada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacaoDigitada.Click
        Try
            ChamaTelaObs(GridView1.FocusedRowHandle)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the note of the given add-on row, showing the current note and the row's Subgrupo. If
    ''' the dialog returns False, the row is left untouched. qContabiliza reads Observação again
    ''' after this call to decide whether to stop.
    ''' </summary>
    Private Sub ChamaTelaObs(ByVal pos As Integer)
        Dim Observacao As String = GridView1.GetRowCellDisplayText(pos, "Observação")
        Dim subgrupo As String = GridView1.GetRowCellDisplayText(pos, "Subgrupo")
        If FuncoesDados.TelaExpliquePadrao("Observações", subgrupo, Observacao) = False Then
            Exit Sub
        End If

        GridView1.SetRowCellValue(pos, "Observação", ClasseFuncoesGerais.arzExpliquePadrao)
        ' A non-blank note marks the row with "!" in ImagemObs; a blank one clears the marker.
        GridView1.SetRowCellValue(pos, "ImagemObs", IIf(ClasseFuncoesGerais.arzExpliquePadrao.Trim = "", "", "!"))
        GridView1.RefreshData()

        UpdateLinha1(False)
    End Sub

    ''' <summary>
    ''' Takes a copy of the table bound to gcEspecial when the form first appears. Later edits in
    ''' the grid don't reach dtComposicao. The cast requires DataSource to be a DataTable.
    ''' </summary>
    Private Sub FRM_Vendas_Especiais_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim dt As DataTable = gcEspecial.DataSource
        dtComposicao = dt.Copy()
    End Sub


End Class
