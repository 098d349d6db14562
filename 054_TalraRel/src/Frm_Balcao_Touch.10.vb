' Fills the twelve subgroup buttons of the touch counter screen from the database, one page at a
' time, and provides helpers that clear product buttons and paint buttons with default or
' configured colours. CarregaSubgrupo first clears the product and subgroup buttons. It then reads
' subgroup descriptions filtered by ConfigLoja and places the page selected by the form field
' GroupIndex into btnGrupo1 to btnGrupo12, stepping GroupIndex back by 12 and querying again when
' that page is past the end. The colour and clearing helpers come in overload pairs for DevExpress
' SimpleButton and Controles.BotaoTouch, picked by the compile-time type of the argument.
' CarregaRGB reads ComCLS.CorR, CorG and CorB straight after each ComCLS.RetornaRGB call, and
' falls back to FrmCorPadrao when a conversion throws.
Imports ClassesMisterChefNet.FTPFlexivel.ComCLS
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet


Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Funcoes"
    Private Sub CarregaSubgrupo()
        Dim I As Long
        Dim Contador As Long

        Dim Conn As SqlClient.SqlConnection
        Dim Comm As SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader

        Dim Buscar_Info As String

        ' With code entry configured, the method returns before clearing anything, so both button
        ' sets keep whatever they showed before.
        If Config.Config_Balcao_Digitacao_Codigo_Touch = True Then

            Exit Sub

        End If

        ' The clearing runs once, before the Buscar label, so a second pass after GroupIndex is
        ' stepped back writes onto the same cleared buttons, and slots with no matching row stay
        ' blank.
        FrmEraseBotaoProduto()

        FrmEraseBotaoSubgrupo()

' Re-entry point for an empty page; each pass builds a new connection and command.
Buscar:
        ' An offline terminal reads from the local database, otherwise from the main one.
        If ComCLS.TerminalOffLine = True Then

            Conn = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)

        Else

            Conn = New SqlClient.SqlConnection(Config.ConexaoDados)

        End If

        ' Only subgroups shown in sales, with a non-zero Ordem and with at least one stock item
        ' not flagged as an add-on are returned. The inner join plus GROUP BY collapses the many
        ' stock rows of one subgroup into a single description, and the sort by Ordem then name
        ' fixes the button order.
        Buscar_Info = "SELECT s.[Descrição]" & _
        "FROM [Grupo Subgrupo] s " & _
        "INNER JOIN estoque e ON (s.[Descrição] = e.Subgrupo) " & _
        "WHERE s.[Exibir na Venda] = 1	" & _
        "AND Ordem <> 0	" & _
        "AND s.Grupo = 'SUBGRUPO'	" & _
        "AND e.ExibirComoAdicional = 0	" & _
        "AND s.Loja = @Loja  " & _
        "GROUP BY s.Descrição, s.Ordem ORDER BY Ordem, Descrição"

        Comm = New SqlClient.SqlCommand(Buscar_Info, Conn)
        Comm.Parameters.AddWithValue("@Loja", ConfigLoja)

        I = 1
        Contador = 0

        Try

            Conn.Open()
            Reader = Comm.ExecuteReader


            Do Until Reader.Read = False

                ' Rows before the page start are still read and skipped, so a later page scans all
                ' earlier rows.
                If I >= GroupIndex + 1 Then

                    Contador = Contador + 1

                    Select Case I - GroupIndex

                        Case 1

                            ' A NULL description leaves the button text as it was cleared.
                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo1.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            ' The picture path is the fixed images folder plus the raw description
                            ' plus .jpg, so a description Bebidas looks for Bebidas.jpg in that
                            ' folder; when the file does not exist the button keeps no image.
                            If Me.btnGrupo1.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo1.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        ' Cases 2 to 12 repeat case 1 for the next button in order.
                        Case 2

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo2.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo2.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo2.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 3

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo3.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo3.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo3.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 4

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo4.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo4.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo4.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 5

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo5.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo5.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo5.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 6

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo6.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo6.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo6.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 7

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo7.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo7.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo7.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 8

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo8.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo8.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo8.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 9

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo9.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo9.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo9.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 10

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo10.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo10.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo10.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 11

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo11.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo11.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo11.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case 12

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo12.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If


                            If Me.btnGrupo12.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo12.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                        Case Else

                            If IsDBNull(Reader(0)) = False Then

                                Me.btnGrupo1.TextoBotao = Primeira_Maiscula(Reader(0))

                            End If

                            If Me.btnGrupo1.Text <> "" Then

                                Dim Picture As New IO.FileInfo("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                If Picture.Exists Then

                                    Me.btnGrupo1.Imagem = Bitmap.FromFile("c:\ms\misterchefnet\imagens\" & Reader(0) & ".jpg")

                                End If

                            End If

                    End Select

                End If

                ' Twelve placed rows fill the page and reading stops here, so the slot number I -
                ' GroupIndex never passes 12.
                If Contador = 12 Then

                    Exit Do

                End If


                I += 1

            Loop

            ' An empty page while GroupIndex is above zero means the index went past the last row,
            ' so it moves back one page and the query runs again. Example: with 20 rows and
            ' GroupIndex 24 nothing is placed, GroupIndex becomes 12, and the second pass puts
            ' rows 13 to 20 on btnGrupo1 to btnGrupo8. Passes repeat until one places a row or
            ' GroupIndex is no longer above zero.
            If Contador = 0 And GroupIndex > 0 Then

                GroupIndex = GroupIndex - 12

                ' Conn is reassigned at Buscar, so the connection of this pass is closed before
                ' the jump.
                Conn.Close()

                GoTo Buscar

            End If

            Reader.Close()

        Finally

            ' Runs on success and on error, closing the connection of the last pass; Reader is
            ' closed only on the normal path.
            Conn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Default look for a DevExpress button: a gradient from dark blue RGB(67,97,161) to light blue
    ''' RGB(135,206,250) with navy text. Errors are swallowed, so a failing reset never stops the
    ''' caller; CarregaRGB relies on this as its fallback.
    ''' </summary>
    Private Function FrmCorPadrao(ByVal ObjBotao As DevExpress.XtraEditors.SimpleButton)
        Try

            ObjBotao.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
            ObjBotao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(135, 206, 250)
            ObjBotao.ForeColor = System.Drawing.Color.FromName("Navy")

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same defaults for BotaoTouch, written to its own colour properties instead of Appearance.
    ''' </summary>
    Private Function FrmCorPadrao(ByVal ObjBotao As Controles.BotaoTouch)
        Try

            ObjBotao.BotaoCorFundo1 = System.Drawing.Color.FromArgb(67, 97, 161)
            ObjBotao.BotaoCorFundo2 = System.Drawing.Color.FromArgb(135, 206, 250)
            ObjBotao.FonteTextoBotao = System.Drawing.Color.FromName("Navy")

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Applies three colour strings to a DevExpress button: Cor1 and Cor2 as the two background
    ''' colours and Cor3 as the text colour. An empty Cor1 leaves all three untouched, while Cor2
    ''' and Cor3 are not checked for empty and are converted as given.
    ''' </summary>
    Private Function CarregaRGB(ByVal ObjBotao As DevExpress.XtraEditors.SimpleButton, ByVal Cor1 As String, ByVal Cor2 As String, ByVal Cor3 As String)
        Try

            If Cor1 <> "" Then

                ' When RetornaRGB returns False the string is used as a colour name; otherwise the
                ' components it left in ComCLS.CorR, CorG and CorB are used. Color.FromName does
                ' not throw on an unknown name, so such a name does not trigger the fallback.
                If ComCLS.RetornaRGB(Cor1) = False Then

                    ObjBotao.Appearance.BackColor = System.Drawing.Color.FromName(Cor1)

                Else

                    ' CByte throws OverflowException for a component outside 0 to 255, for example
                    ' 300. The Catch then repaints the whole button with FrmCorPadrao, replacing
                    ' any colour this call had already set.
                    ObjBotao.Appearance.BackColor = System.Drawing.Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))

                End If

                If ComCLS.RetornaRGB(Cor2) = False Then

                    ObjBotao.Appearance.BackColor2 = System.Drawing.Color.FromName(Cor2)

                Else

                    ObjBotao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))

                End If

                If ComCLS.RetornaRGB(Cor3) = False Then

                    ObjBotao.ForeColor = System.Drawing.Color.FromName(Cor3)

                Else

                    ObjBotao.ForeColor = System.Drawing.Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))

                End If

            End If
        Catch ex As Exception
            FrmCorPadrao(ObjBotao)
        End Try
    End Function

    ''' <summary>
    ''' BotaoTouch version of the same conversion, writing BotaoCorFundo1, BotaoCorFundo2 and
    ''' FonteTextoBotao, with the same empty-Cor1 rule and the same fallback.
    ''' </summary>
    Private Function CarregaRGB(ByVal ObjBotao As Controles.BotaoTouch, ByVal Cor1 As String, ByVal Cor2 As String, ByVal Cor3 As String)
        Try

            If Cor1 <> "" Then

                If ComCLS.RetornaRGB(Cor1) = False Then

                    ObjBotao.BotaoCorFundo1 = System.Drawing.Color.FromName(Cor1)

                Else

                    ObjBotao.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))

                End If

                If ComCLS.RetornaRGB(Cor2) = False Then

                    ObjBotao.BotaoCorFundo2 = System.Drawing.Color.FromName(Cor2)

                Else

                    ObjBotao.BotaoCorFundo2 = System.Drawing.Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))

                End If

                If ComCLS.RetornaRGB(Cor3) = False Then

                    ObjBotao.FonteTextoBotao = System.Drawing.Color.FromName(Cor3)

                Else

                    ObjBotao.FonteTextoBotao = System.Drawing.Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))

                End If

            End If
        Catch ex As Exception

            FrmCorPadrao(ObjBotao)

        End Try
    End Function

    ''' <summary>
    ''' Resets one DevExpress product button to blank: no image, Tag and Text set to Nullo, and
    ''' default colours. Errors are logged through GravaLogErro rather than raised, so one failing
    ''' button does not stop the clearing of the rest.
    ''' </summary>
    Private Function FrmEraseBotaoProduto(ByVal ObjBotao As DevExpress.XtraEditors.SimpleButton)
        Try

            ObjBotao.Image = Nothing
            ObjBotao.Tag = Nullo
            ObjBotao.Text = Nullo

            FrmCorPadrao(ObjBotao)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' BotaoTouch version of the reset, clearing Imagem, TagBotao and TextoBotao before restoring
    ''' the default colours.
    ''' </summary>
    Private Function FrmEraseBotaoProduto(ByVal ObjBotao As Controles.BotaoTouch)
        Try

            ObjBotao.Imagem = Nothing
            ObjBotao.TagBotao = Nullo
            ObjBotao.TextoBotao = Nullo

            FrmCorPadrao(ObjBotao)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Clears product buttons 1 to 24 on every call, and buttons 25 to 36 as well only when
    ''' Config_Balcao_Nao_Usar_Observacao_Touch is True. Each call picks its overload from the
    ''' declared type of the btnProduto field passed.
    ''' </summary>
    Private Function FrmEraseBotaoProduto()
        Try

            FrmEraseBotaoProduto(Me.btnProduto1)
            FrmEraseBotaoProduto(Me.btnProduto2)
            FrmEraseBotaoProduto(Me.btnProduto3)
            FrmEraseBotaoProduto(Me.btnProduto4)
            FrmEraseBotaoProduto(Me.btnProduto5)
            FrmEraseBotaoProduto(Me.btnProduto6)
            FrmEraseBotaoProduto(Me.btnProduto7)
            FrmEraseBotaoProduto(Me.btnProduto8)
            FrmEraseBotaoProduto(Me.btnProduto9)
            FrmEraseBotaoProduto(Me.btnProduto10)
            FrmEraseBotaoProduto(Me.btnProduto11)
            FrmEraseBotaoProduto(Me.btnProduto12)
            FrmEraseBotaoProduto(Me.btnProduto13)
            FrmEraseBotaoProduto(Me.btnProduto14)
            FrmEraseBotaoProduto(Me.btnProduto15)
            FrmEraseBotaoProduto(Me.btnProduto16)
            FrmEraseBotaoProduto(Me.btnProduto17)
            FrmEraseBotaoProduto(Me.btnProduto18)
            FrmEraseBotaoProduto(Me.btnProduto19)
            FrmEraseBotaoProduto(Me.btnProduto20)
            FrmEraseBotaoProduto(Me.btnProduto21)
            FrmEraseBotaoProduto(Me.btnProduto22)
            FrmEraseBotaoProduto(Me.btnProduto23)
            FrmEraseBotaoProduto(Me.btnProduto24)

            If Config.Config_Balcao_Nao_Usar_Observacao_Touch = True Then

                FrmEraseBotaoProduto(Me.btnProduto24)
                FrmEraseBotaoProduto(Me.btnProduto25)
                FrmEraseBotaoProduto(Me.btnProduto26)
                FrmEraseBotaoProduto(Me.btnProduto27)

                FrmEraseBotaoProduto(Me.btnProduto28)
                FrmEraseBotaoProduto(Me.btnProduto29)
                FrmEraseBotaoProduto(Me.btnProduto30)

                FrmEraseBotaoProduto(Me.btnProduto31)
                FrmEraseBotaoProduto(Me.btnProduto32)
                FrmEraseBotaoProduto(Me.btnProduto33)
                FrmEraseBotaoProduto(Me.btnProduto34)
                FrmEraseBotaoProduto(Me.btnProduto35)
                FrmEraseBotaoProduto(Me.btnProduto36)


            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Passes the click straight to ListaSobeItem with no checks of its own.
    ''' </summary>
    Private Sub btnListaSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListaSobe.Click

        ListaSobeItem()
    End Sub

#End Region

End Class
