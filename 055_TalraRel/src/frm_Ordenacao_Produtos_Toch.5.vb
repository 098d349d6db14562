' Fills up to twelve group buttons on the form with one page of subgroup names read from the
' database, and sets gradient and text colours on such buttons. CarregaGrupo reads the shared page
' offset IndiceGrupos, runs the query, and places the rows of the current page on PWBtGrupo1 to
' PWBtGrupo12, adding a picture when a matching JPEG exists on disk. When the offset lies past the
' last row, it moves the offset back by twelve and queries again. CorOriginal and CarregaCor take
' their controls late-bound, and CarregaCor falls back on error to the same default palette that
' CorOriginal applies.
Imports System.Drawing.Drawing2D 'Necessário para os Degrades
Imports TalraRel.FuncoesDados
Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

#Region "Métodos"
    ''' <summary>
    ''' Loads the page of subgroups that starts after IndiceGrupos rows. IndiceGrupos is both read
    ''' and possibly lowered here, so callers page by changing it before the call, and afterwards it
    ''' holds the offset of the page actually loaded.
    ''' </summary>
    Private Sub CarregaGrupo()
        ' Both clear routines run before the query, so their effect takes place even when the load
        ' below fails.
        FrmClearProduto()
        FrmClearGrupo()

        Try
            Dim ObjDataSet As DataSet
            Do
                Dim Ct As Integer = 0
                ' Lists only subgroups shown in the sale, with a non-zero Ordem, for the
                ' configured store. Sorting by Ordem then Descrição keeps the row order
                ' repeatable, so a given offset maps to the same rows between calls while the data
                ' is unchanged.
                Dim sSQL As String = "" : sSQL = "SELECT [Descrição] FROM [Grupo Subgrupo] WHERE [Exibir na Venda] = 1 AND [Ordem] <> 0 AND [Grupo] = 'SUBGRUPO' AND [Loja] = " & UsarCLS.ConfigLoja & " ORDER BY [Ordem], [Descrição]"

                ' Lin is the 1-based position of the current row in the result. Qt counts how many
                ' buttons this pass has filled.
                Dim Lin As Long = 1
                Dim Qt As Long = 0
                ObjDataSet = New DataSet
                ObjDataSet = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, sSQL, UsarCLS.TemWEB)
                For Ct = 0 To ObjDataSet.Tables(0).Rows.Count - 1
                    ' Rows at positions up to IndiceGrupos belong to earlier pages and are
                    ' skipped. For example, with IndiceGrupos = 12, rows 1 to 12 are passed over
                    ' and row 13 is the first one placed.
                    If Lin >= IndiceGrupos + 1 Then

                        Qt = Qt + 1
                        ' Lin minus IndiceGrupos gives the button number. With IndiceGrupos = 12,
                        ' row 13 gives 1 (PWBtGrupo1) and row 24 gives 12 (PWBtGrupo12). Lin and
                        ' Qt both rise by one for every placed row, so this number moves in step
                        ' with Qt.
                        Select Case Lin - IndiceGrupos
                            Case 1
                                ' A null description leaves the button text as it was. Otherwise
                                ' the text is the description passed through Primeira_Maiscula.
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo1.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                ' The picture lookup is skipped when the button text is empty. The
                                ' file name comes from the raw database description, not the
                                ' Primeira_Maiscula text shown on the button, so image files must
                                ' be named exactly as the value is stored.
                                If PWBtGrupo1.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    ' Checking for the file first means a subgroup without a
                                    ' picture keeps the button's current image. Without this
                                    ' check, Image.FromFile would raise an error that sends the
                                    ' whole load to the Catch below.
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo1.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            ' Cases 2 to 12 repeat the case 1 steps, each for its own button, so a
                            ' change to one case has to be copied to all the others.
                            Case 2
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo2.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo2.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo2.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 3
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo3.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo3.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo3.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 4
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo4.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo4.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo4.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 5
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo5.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo5.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo5.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 6
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo6.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo6.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo6.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 7
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo7.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo7.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo7.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 8
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo8.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo8.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo8.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 9
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo9.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo9.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo9.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 10
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo10.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo10.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo10.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If

                            Case 11
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo11.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo11.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo11.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            Case 12
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo12.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo12.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo12.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                            ' Handles button numbers outside 1 to 12 by writing to PWBtGrupo1. It
                            ' is reached only when IndiceGrupos is negative: then the first placed
                            ' row already gives a number above 1, and after twelve placements the
                            ' number passes 12.
                            Case Else
                                If IsDBNull(ObjDataSet.Tables(0).Rows(Ct).Item(0)) = False Then
                                    PWBtGrupo1.Text = Primeira_Maiscula(ObjDataSet.Tables(0).Rows(Ct).Item(0))
                                End If
                                Dim Exists As Boolean
                                If PWBtGrupo1.Text = "" Then
                                Else
                                    Dim Arquivo As System.IO.FileInfo
                                    Dim fSelecionado As String = "c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg"

                                    Arquivo = New System.IO.FileInfo(fSelecionado)
                                    Exists = Arquivo.Exists

                                    If Exists = True Then
                                        PWBtGrupo1.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & ObjDataSet.Tables(0).Rows(Ct).Item(0) & ".jpg")
                                    End If
                                End If
                        End Select
                    End If
                    ' Stops after twelve placed rows, one per button; the remaining rows belong to
                    ' later pages.
                    If Qt = 12 Then Exit For
                    Lin = Lin + 1
                Next

                ' When nothing was placed and the offset is above zero, the offset moves back one
                ' page and the query runs again. For example, with 20 rows and IndiceGrupos = 24,
                ' the first pass places nothing, the offset drops to 12, and the second pass fills
                ' buttons 1 to 8 with rows 13 to 20. With IndiceGrupos = 0 and no rows, the loop
                ' exits with no button text set.
                If Qt = 0 And IndiceGrupos > 0 Then
                    IndiceGrupos = IndiceGrupos - 12
                Else
                    Exit Do
                End If
                ' Frees the data set of a pass that placed nothing before the next pass replaces
                ' it. A pass that leaves through Exit Do skips this line and is freed after the
                ' loop instead.
                ObjDataSet.Dispose()
            Loop
            If Not ObjDataSet Is Nothing Then ObjDataSet.Dispose()

        Catch ex As Exception
            ' Any error from the query or from loading an image is shown in a message box. Buttons
            ' filled before the error keep their new text and pictures.
            MsgBox(ex.Message)
        End Try


    End Sub
#End Region

    ''' <summary>
    ''' Restores the default palette: a dark-blue to light-blue gradient with navy text. Because the
    ''' control is typed Object, the property names are resolved at run time. The assignments stop
    ''' at the first member the control lacks, and the empty Catch discards that error. The function
    ''' returns no value.
    ''' </summary>
    Private Function CorOriginal(ByVal Controle As Object)
        Try
            Controle.GradientColor1 = System.Drawing.Color.FromArgb(67, 97, 161)
            Controle.GradientColor2 = System.Drawing.Color.FromArgb(135, 206, 250)
            Controle.ForeColor = System.Drawing.Color.FromName("Navy")
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Applies three colours given as text to a late-bound control: Cor1 and Cor2 become the two
    ''' ends of the gradient, and Cor3 the text colour. UsarCLS.RetornaRGB decides for each text
    ''' whether it is read as RGB components or as a colour name.
    ''' </summary>
    Public Function CarregaCor(ByVal Controle As Object, ByVal Cor1 As String, ByVal Cor2 As String, ByVal Cor3 As String)
        Try

            ' An empty Cor1 leaves all three colours unchanged, even when Cor2 and Cor3 are
            ' filled.
            If Cor1 = "" Then
            Else
                ' On True, the colour is built from the shared UsarCLS.CorR, CorG and CorB, read
                ' right after the call. Each colour must therefore be built before the next
                ' RetornaRGB call. On False, the text goes to Color.FromName, which does not throw
                ' for an unknown name but returns a colour whose ARGB values are all zero.
                If UsarCLS.RetornaRGB(Cor1) = False Then
                    Controle.GradientColor1 = System.Drawing.Color.FromName(Cor1)
                Else
                    ' CByte raises an overflow error for a component outside 0 to 255, which sends
                    ' control to the Catch and its default palette.
                    Controle.GradientColor1 = System.Drawing.Color.FromArgb(CByte(UsarCLS.CorR), CByte(UsarCLS.CorG), CByte(UsarCLS.CorB))
                End If
                If UsarCLS.RetornaRGB(Cor2) = False Then
                    Controle.GradientColor2 = System.Drawing.Color.FromName(Cor2)
                Else
                    Controle.GradientColor2 = System.Drawing.Color.FromArgb(CByte(UsarCLS.CorR), CByte(UsarCLS.CorG), CByte(UsarCLS.CorB))

                End If
                If UsarCLS.RetornaRGB(Cor3) = False Then
                    Controle.ForeColor = System.Drawing.Color.FromName(Cor3)
                Else
                    Controle.ForeColor = System.Drawing.Color.FromArgb(CByte(UsarCLS.CorR), CByte(UsarCLS.CorG), CByte(UsarCLS.CorB))
                End If
            End If


        Catch ex As Exception
            ' On any error the control gets the same defaults as CorOriginal, replacing any
            ' colours already applied earlier in this call. These assignments sit outside the Try,
            ' so if the control lacks these properties, the error reaches the caller.
            Controle.GradientColor1 = System.Drawing.Color.FromArgb(67, 97, 161)
            Controle.GradientColor2 = System.Drawing.Color.FromArgb(135, 206, 250)
            Controle.ForeColor = System.Drawing.Color.FromName("Navy")
        End Try
    End Function

End Class
