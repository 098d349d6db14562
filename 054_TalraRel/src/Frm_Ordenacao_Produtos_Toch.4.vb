' Fills the twelve subgroup buttons of a touch form one page at a time from the [Grupo Subgrupo]
' table, and sets button colours from stored colour strings or from a fixed default scheme.
' CarregaGrupo reads the IndiceGrupos field as the page offset, puts the next twelve descriptions
' into btnGrupo1 to btnGrupo12, and steps the offset back twelve when it points past the last row.
' The CarregaCor overloads depend on state shared with FuncoesDados.ComCLS: each RetornaRGB call
' sets CorR, CorG and CorB, which must be read before the next RetornaRGB call. CorOriginal and
' the Catch blocks of CarregaCor apply the same default gradient and text colour.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows rows IndiceGrupos+1 to IndiceGrupos+12 of the query on the group buttons, one row per
    ''' button in order; with IndiceGrupos = 12 and 20 rows, rows 13 to 20 go to btnGrupo1 to
    ''' btnGrupo8.
    ''' </summary>
    Private Sub CarregaGrupo()

        Dim I As Integer

        ' The clear routines run once, outside the retry loop, so a second pass after the offset
        ' steps back does not clear the buttons again.
        FrmClearProduto()
        FrmClearGrupo()
        Try
            Dim ContCampo As Integer
            Dim Localiza As String

            Dim XIndice As Long
            Dim I2 As Long = 0

            Dim dT As DataSet

            ' Each pass queries again; another pass runs only when the current offset showed no
            ' rows and is still positive.
            Do While True

                ContCampo = 0

                ' The store number comes from Val, so a configured value such as "12abc" filters
                ' on store 12 and a non-numeric value filters on store 0; rows with Ordem 0 are
                ' never shown.
                Localiza = "SELECT [Descrição] " & _
                           "FROM [Grupo Subgrupo] " & _
                           "WHERE [Exibir na Venda] = 1 " & _
                                   "AND [Ordem] <> 0 " & _
                                   "AND [Grupo] = 'SUBGRUPO' " & _
                                    "AND [Loja] = " & Val(ClasseFuncoesGerais.ConfigLoja) & " " & _
                                    "ORDER BY [Ordem], [Descrição]"

                ' XIndice is the 1-based position of the current row, and I2 counts the rows
                ' placed on buttons in this pass; both restart on each pass.
                XIndice = 1
                I2 = 0

                dT = New DataSet

                dT = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, Localiza, Config.TemWEB, True)

                ' Xc is the last row index, so an empty result gives -1, the For loop does not run
                ' and I2 stays 0.
                Dim Xc As Integer = dT.Tables(0).Rows.Count - 1

                For I = 0 To Xc

                    ' Rows at or before the offset are skipped but still advance XIndice, which is
                    ' how the page start is reached.
                    If XIndice >= IndiceGrupos + 1 Then
                        I2 = I2 + 1
                        ' The button slot is the row position minus the offset; while IndiceGrupos
                        ' is zero or more it always equals I2, so it runs 1 to 12.
                        Select Case XIndice - IndiceGrupos
                            Case 1
                                ' A null description leaves the button text as it was, and the
                                ' image check below then tests that earlier text.
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo1.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                ' The image is looked up by the raw description from the row, not
                                ' the capitalised text, as a .jpg in the fixed imagens folder; a
                                ' missing file leaves the current image in place.
                                If Not btnGrupo1.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        ' Image.FromFile keeps the .jpg file open for as long as
                                        ' the Image object exists.
                                        btnGrupo1.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If
                                End If
                            ' Cases 2 to 12 repeat the case 1 steps, each on its own button,
                            ' btnGrupo2 to btnGrupo12.
                            Case 2
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo2.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo2.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo2.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 3
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo3.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo3.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo3.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 4
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo4.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo4.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo4.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 5
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo5.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo5.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo5.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 6
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo6.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo6.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo6.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 7
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo7.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo7.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo7.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 8
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo8.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo8.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo8.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 9
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo9.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo9.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo9.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 10
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo10.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo10.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo10.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 11
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo11.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo11.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo11.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            Case 12
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo12.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo12.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo12.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If
                            ' Reached only when the slot falls outside 1 to 12, which needs a
                            ' negative IndiceGrupos; the row then overwrites btnGrupo1.
                            Case Else
                                If Not IsDBNull(dT.Tables(0).Rows(I)(0)) Then
                                    btnGrupo1.TextoBotao() = FuncoesDados.Primeira_Maiscula(dT.Tables(0).Rows(I)(0))
                                End If

                                If Not btnGrupo1.TextoBotao() = "" Then
                                    Dim d As New System.IO.FileInfo("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    If d.Exists Then
                                        btnGrupo1.Imagem = System.Drawing.Image.FromFile("c:\ms\dravedex\imagens\" & dT.Tables(0).Rows(I)(0) & ".jpg")
                                    End If

                                End If

                        End Select

                    End If

                    ' Checked after the row is placed, so the loop stops at once when the twelfth
                    ' button is filled, without looking at further rows.
                    If I2 = 12 Then
                        Exit For
                    End If


                    XIndice = XIndice + 1

                Next

                ' An offset past the end steps back one page and queries again; with 20 rows and
                ' IndiceGrupos = 24 nothing is shown, the offset drops to 12 and the next pass
                ' shows rows 13 to 20. An offset that drops to zero or below ends the loop after
                ' its pass.
                If I2 = 0 And IndiceGrupos > 0 Then
                    IndiceGrupos = IndiceGrupos - 12
                    ' The DataSet from the empty pass is disposed before the next pass replaces
                    ' dT.
                    dT.Dispose()
                Else
                    Exit Do
                End If

            Loop

            ' Releases the DataSet of the last pass.
            If dT IsNot Nothing Then dT.Dispose()

        Catch ex As Exception
            ' On any error the user sees the message, and the buttons filled before the error keep
            ' their new text and images.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the default look on a standard button: a gradient from RGB 67,97,161 to RGB 135,206,250
    ''' with navy text. Any error while setting it is ignored.
    ''' </summary>
    Private Function CorOriginal(ByVal Controle As DevExpress.XtraEditors.SimpleButton)

        Try
            Controle.Appearance.BackColor() = Color.FromArgb(CByte(67), CByte(97), CByte(161))
            Controle.Appearance.BackColor2() = Color.FromArgb(CByte(135), CByte(206), CByte(250))
            Controle.ForeColor() = Color.FromName("Navy")
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Same default scheme as the SimpleButton overload, set through the gradient and text-colour
    ''' properties of BotaoTouch.
    ''' </summary>
    Private Function CorOriginal(ByVal Controle As Controles.BotaoTouch)

        Try
            Controle.BotaoCorFundo1 = Color.FromArgb(CByte(67), CByte(97), CByte(161))
            Controle.BotaoCorFundo2 = Color.FromArgb(CByte(135), CByte(206), CByte(250))
            Controle.FonteTextoBotao = Color.FromName("Navy")
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Applies three stored colour strings to a standard button, in order: gradient start, gradient
    ''' end and text colour. If any step fails, all three go back to the default scheme.
    ''' </summary>
    Public Function CarregaCor(ByVal Controle As DevExpress.XtraEditors.SimpleButton, ByVal Cor1 As String, ByVal Cor2 As String, ByVal Cor3 As String)

        Try

            ' Only Cor1 is tested: an empty Cor1 changes nothing, while Cor2 and Cor3 are applied
            ' whenever Cor1 has a value, even if they are empty.
            If Cor1 <> "" Then

                ' RetornaRGB returns False for text taken as a colour name, which is passed to
                ' Color.FromName. When it returns True, the components it leaves in CorR, CorG and
                ' CorB are used at once, because the next RetornaRGB call overwrites them.
                If FuncoesDados.ComCLS.RetornaRGB(Cor1) = False Then
                    Controle.Appearance.BackColor = Color.FromName(Cor1)
                Else
                    ' CByte throws for a component outside 0 to 255, for example 300, which sends
                    ' control to the Catch block and resets the button to the default scheme.
                    Controle.Appearance.BackColor = Color.FromArgb(CByte(FuncoesDados.ComCLS.CorR), CByte(FuncoesDados.ComCLS.CorG), CByte(FuncoesDados.ComCLS.CorB))
                End If

                If FuncoesDados.ComCLS.RetornaRGB(Cor2) = False Then
                    Controle.Appearance.BackColor2 = Color.FromName(Cor2)
                Else
                    Controle.Appearance.BackColor2 = Color.FromArgb(CByte(FuncoesDados.ComCLS.CorR), CByte(FuncoesDados.ComCLS.CorG), CByte(FuncoesDados.ComCLS.CorB))
                End If

                If FuncoesDados.ComCLS.RetornaRGB(Cor3) = False Then
                    Controle.ForeColor() = Color.FromName(Cor3)
                Else
                    Controle.ForeColor() = Color.FromArgb(CByte(FuncoesDados.ComCLS.CorR), CByte(FuncoesDados.ComCLS.CorG), CByte(FuncoesDados.ComCLS.CorB))
                End If

            End If

        Catch ex As Exception
            ' The reset covers all three colours, so colours already set before the failing step
            ' are replaced too.
            Controle.Appearance.BackColor() = Color.FromArgb(CByte(67), CByte(97), CByte(161))
            Controle.Appearance.BackColor2() = Color.FromArgb(CByte(135), CByte(206), CByte(250))
            Controle.ForeColor() = Color.FromName("Navy")
        End Try

    End Function

    ''' <summary>
    ''' Same steps as the SimpleButton overload, set through the BotaoCorFundo1, BotaoCorFundo2 and
    ''' FonteTextoBotao properties of BotaoTouch.
    ''' </summary>
    Public Function CarregaCor(ByVal Controle As Controles.BotaoTouch, ByVal Cor1 As String, ByVal Cor2 As String, ByVal Cor3 As String)

        Try

            If Cor1 <> "" Then

                ' As in the other overload, each FromArgb must follow its own RetornaRGB call,
                ' because CorR, CorG and CorB are shared and overwritten.
                If FuncoesDados.ComCLS.RetornaRGB(Cor1) = False Then
                    Controle.BotaoCorFundo1 = Color.FromName(Cor1)
                Else
                    Controle.BotaoCorFundo1 = Color.FromArgb(CByte(FuncoesDados.ComCLS.CorR), CByte(FuncoesDados.ComCLS.CorG), CByte(FuncoesDados.ComCLS.CorB))
                End If

                If FuncoesDados.ComCLS.RetornaRGB(Cor2) = False Then
                    Controle.BotaoCorFundo2 = Color.FromName(Cor2)
                Else
                    Controle.BotaoCorFundo2 = Color.FromArgb(CByte(FuncoesDados.ComCLS.CorR), CByte(FuncoesDados.ComCLS.CorG), CByte(FuncoesDados.ComCLS.CorB))
                End If

                If FuncoesDados.ComCLS.RetornaRGB(Cor3) = False Then
                    Controle.FonteTextoBotao = Color.FromName(Cor3)
                Else
                    Controle.FonteTextoBotao = Color.FromArgb(CByte(FuncoesDados.ComCLS.CorR), CByte(FuncoesDados.ComCLS.CorG), CByte(FuncoesDados.ComCLS.CorB))
                End If

            End If

        Catch ex As Exception
            ' Any failure, including a CByte overflow, gives all three properties the default
            ' scheme used by CorOriginal.
            Controle.BotaoCorFundo1 = Color.FromArgb(CByte(67), CByte(97), CByte(161))
            Controle.BotaoCorFundo2 = Color.FromArgb(CByte(135), CByte(206), CByte(250))
            Controle.FonteTextoBotao = Color.FromName("Navy")
        End Try

    End Function

End Class
