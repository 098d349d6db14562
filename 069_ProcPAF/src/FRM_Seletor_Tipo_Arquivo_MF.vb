''' <summary>
''' Lets the user choose one of five file types and exposes the chosen numeric code through TipoMF
''' once the form has closed. Each type is a list row whose text is its code ("0" to "4") and whose
''' subitem is a short label. Loading fills the list, selects the first row and shows that type's
''' record codes in the footer label, and each selection change refreshes that footer. Enter,
''' double-click, item activation and the select button all go through EscolheTela, which stores the
''' selected code and then closes. Escape and the two close buttons close without storing anything.
''' Exceptions in the non-empty handlers are logged through the shared error logger rather than
''' propagated.
''' </summary>
Public Class FRM_Seletor_Tipo_Arquivo_MF


    ''' <summary>
    ''' Declared without a type, so it is Object and stays Nothing until EscolheTela stores a code;
    ''' TipoMF therefore returns Nothing when the form was closed by Escape or a close button.
    ''' </summary>
    Private intTipoMF

    ReadOnly Property TipoMF()
        Get
            TipoMF = intTipoMF
        End Get
    End Property


    Private Sub FRM_Seletor_Tipo_Arquivo_MF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call CarregaLista()
            Me.TopMost = True
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub CarregaLista()
        Try
            Call FuncaoListaADD(Me.lstFuncao, "0", "MF")
            Call FuncaoListaADD(Me.lstFuncao, "1", "MFD")
            Call FuncaoListaADD(Me.lstFuncao, "2", "TDM")
            Call FuncaoListaADD(Me.lstFuncao, "3", "RZ")
            Call FuncaoListaADD(Me.lstFuncao, "4", "RFD")

            ' Starting on row 0 (MF) means a selection exists before the user acts, and the footer
            ' is refreshed explicitly instead of depending on the selection-change event.
            Me.lstFuncao.Items(0).Selected = True
            Call ExibeTipoRegistros()

        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub FRM_Seletor_Tipo_Arquivo_MF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Closes without calling EscolheTela, so no type is recorded.
            If e.KeyCode = Windows.Forms.Keys.Escape Then Me.Close()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub lstFuncao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFuncao.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                ' Leaves the Enter key unhandled, so it still reaches other handlers after the
                ' choice is stored.
                e.Handled = False
                Call EscolheTela()
            End If
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub lstFuncao_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFuncao.DoubleClick
        Try
            Call EscolheTela()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbOk_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbUP_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP_Touch.Click
        Try
            Dim i As Integer

            Dim ListItem As New ListViewItem
            ' Finds the first selected row; if none is selected, i stays 0, so Up does nothing and
            ' Down moves to row 1.
            For Each ListItem In Me.lstFuncao.Items

                If Me.lstFuncao.Items(ListItem.Index).Selected Then
                    i = ListItem.Index
                    Exit For
                End If

            Next

            ' Guards the top row: from index 0 the target would be -1, so the selection stays
            ' where it is.
            If i - 1 >= 0 Then
                Me.lstFuncao.EnsureVisible(i - 1)
                Me.lstFuncao.Items(i - 1).Selected = True
            End If

            ' Focus goes back to the list so Enter can confirm the new row, and a failure here is
            ' ignored rather than logged.
            Try
                Me.lstFuncao.Focus()
            Catch ex As Exception

            End Try
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbDown_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub FuncaoListaADD(ByVal Controle As ListView, ByVal Codigo As String, ByVal Funcao As String)
        Try

            ' The code becomes the item text, which is also SubItems(0), the value ItemSelecionado
            ' parses back into a number.
            Dim itmFuncao As New ListViewItem(Codigo)
            itmFuncao.SubItems.Add(Funcao)
            Controle.Items.Add(itmFuncao)

        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Function ItemSelecionado() As Integer
        Dim i As Integer
        Try
            Dim ItemInterno As Integer = 0
            ' Scans rows from index 0, and the first selected row decides the result.
            For By As Integer = ItemInterno To Me.lstFuncao.Items.Count - 1
                If Me.lstFuncao.Items(By).Selected Then
                    ' Int turns the row text into the code; for example, the RZ row's "3" gives 3.
                    ' With no selection, or after a logged exception, the function returns its
                    ' default 0, the same value as the MF row.
                    ItemSelecionado = Int(Me.lstFuncao.Items(By).SubItems(0).Text)
                    Exit For
                End If
            Next

        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function


    Private Sub ExibeTipoRegistros()
        ' Called outside the Try, but ItemSelecionado catches and logs its own exceptions.
        Dim ItemSelec As Integer = ItemSelecionado()

        Try
            ' Codes outside 0–4 match no case and leave the footer unchanged. Codes 0 and 4 show
            ' the same list, and code 2 shows E01 through E21.
            Select Case ItemSelec
                Case 0 ' MF
                    Me.lblRodaPe.Text = "E01, E02, E03, E04, E05, E06, E07, E08, E09, E10, E11, E12 e E13"

                Case 1 ' MFD
                    Me.lblRodaPe.Text = "E01, E02, E14, E15, E16, E17, E18, E19, E20 e E21"

                Case 2 ' TDM
                    Me.lblRodaPe.Text = "E01, E02, E03, E04, E05, E06, E07, E08, E09, E10, E11, E12, E13, E14, E15, E16, E17, E18, E19, E20 e E21"

                Case 3 ' RZ
                    Me.lblRodaPe.Text = "E01, E02, E14, E15 e E16"

                Case 4 ' RFD
                    Me.lblRodaPe.Text = "E01, E02, E03, E04, E05, E06, E07, E08, E09, E10, E11, E12 e E13"

            End Select

        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    Private Sub EscolheTela()
        Try
            ' Stores the parsed code rather than the row index; the two coincide only because
            ' CarregaLista adds codes 0 to 4 in order.
            intTipoMF = ItemSelecionado()
            Me.Close()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub lstFuncao_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFuncao.ItemActivate
        Try
            Call EscolheTela()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub lstFuncao_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFuncao.SelectedIndexChanged
        Try
            Call ExibeTipoRegistros()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without recording a choice, the same as Escape.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown_Touch.Click
        Try
            Dim i As Integer

            Dim ListItem As New ListViewItem
            For Each ListItem In Me.lstFuncao.Items

                If Me.lstFuncao.Items(ListItem.Index).Selected Then
                    i = ListItem.Index
                    Exit For
                End If

            Next

            ' Guards the last row: with five rows, Count - 1 is 4, so Down from index 4 does
            ' nothing.
            If i + 1 <= Me.lstFuncao.Items.Count - 1 Then
                Me.lstFuncao.EnsureVisible(i + 1)
                Me.lstFuncao.Items(i + 1).Selected = True
            End If


            Try
                Me.lstFuncao.Focus()
            Catch ex As Exception

            End Try
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleciona.Click
        Try
            Call EscolheTela()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without recording a choice, leaving TipoMF as Nothing.
    ''' </summary>
    Private Sub btnFi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
