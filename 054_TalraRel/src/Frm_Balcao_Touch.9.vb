' Fills one page of the touch counter's product grid, btnProduto1 to btnProduto36, from the
' Estoque table of either the local or the main database. The rows are a subgroup listing or the
' best-seller list. CarregaProduto picks one of four queries based on the sale form and on whether
' a subgroup was given. It then reads the rows in order of their ordering value and maps each row
' to the button numbered by its ordering value minus the shared IndexProduto offset. The page size
' is 24 or 36, set by Config_Balcao_Nao_Usar_Observacao_Touch. The same size decides when reading
' stops and how far IndexProduto steps back when a page turns out to be empty. All buttons are
' erased once before any query, so a slot that no row reaches stays blank.
Imports ClassesMisterChefNet
Imports System.Data
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.FTPFlexivel
Imports RalreTix.Models
Imports Stimulsoft.Controls.Win.DatePicker.Enums
Imports ClassesMisterChefNet.Balcao
Imports TalraRel.ClasseCalculos
Imports TalraRel.FuncoesDados
Imports ClassesMisterChefNet.Clientes
Imports System.IO
Imports ClassesMisterChefNet.MovRotatividade
Imports ClassesMisterChefNet.ClasseBanco
Imports ClassesMisterChefNet.ClasseKDSIntegration

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form


#Region "Carrega Os Botoes De Produtos e Adicionais"
    ''' <summary>
    ''' Fills the product buttons of the current page, starting after IndexProduto positions. It
    ''' uses Subgrupo, or the best sellers when Subgrupo is empty. It changes IndexProduto when it
    ''' has to step back to a page that has rows. Exceptions are not caught here; the Try has only
    ''' a Finally that closes the reader and connection, so they reach the caller.
    ''' </summary>
    Private Function CarregaProduto(ByVal Subgrupo As String) As Boolean
        ' These are declared outside the Try so the Finally block can reach them. They stay
        ' Nothing if an exception comes before the first connection or reader is created, which is
        ' why the Finally tests both against Nothing before closing them.
        Dim MyConn As SqlConnection = Nothing
        Dim MyRead As SqlDataReader = Nothing
        Try
            ' This is the only place in this function where the result is assigned.
            CarregaProduto = False
            Dim strConn As String
            ' Offline terminals read from ConexaoDadosLocal and all others from ConexaoDados.
            ' Every pass of the page loop below, including a retried page, connects with the
            ' string chosen here.
            If ComCLS.TerminalOffLine Then
                strConn = ConexaoDadosLocal
            Else
                strConn = ConexaoDados
            End If

            'Limpa Toods Os Botões
            FrmEraseBotaoProduto()
            Dim MyCmd As SqlCommand
            Dim strSql As String
            Dim Contador As Long

            ' The outer loop runs the query for the page at IndexProduto. If that page yields no
            ' counted row, it moves IndexProduto back one page and queries again. The buttons were
            ' erased once, just before this loop. That single erase is enough: a button is only
            ' filled after its row has been counted, and a retry only happens when no row was
            ' counted, so a retried pass never has leftovers to clear.
            Do


                ' Each pass makes a fresh connection. The step-back branch closes the previous
                ' pass's connection before execution returns here and replaces it.
                MyConn = New SqlConnection(strConn)
                ' monta o comando comspecifico para carregar os botões
                Dim EhMaisVendidos As Boolean = False
                ' An empty subgroup switches to the best-seller list. The same flag decides
                ' whether the @Subgrupo parameter is added to the command, so the parameter exists
                ' only for the two queries that reference it.
                If Subgrupo = "" Then
                    EhMaisVendidos = True
                End If
                ' InStr returns a 1-based position or 0, and Or combines the two Integers bitwise;
                ' any non-zero result converts to True. For a FrmVenda of "Balcão Touch", the
                ' first InStr gives 1 and the second gives 0, so 1 Or 0 = 1 and the counter pair
                ' of queries is used. Any other sale form uses the second pair, which also
                ' requires [Desconto Automatico] = 0.
                If InStr(ComCLS.FrmVenda, "Balcão") Or InStr(ComCLS.FrmVenda, "Contingência") Then
                    If EhMaisVendidos Then
                        ' This is the best-seller selection for the counter forms. It takes rows
                        ' flagged [Mais Vendidos] = 1 with a non-zero [Ordem Mais Vendidos], and
                        ' returns that value under the alias [Ordem Touch] so column 5 holds the
                        ' ordering value in every variant. Add-ons and products hidden from the
                        ' menu are excluded, and only the current store's rows are returned.
                        strSql = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], [Ordem Mais Vendidos] as [Ordem Touch] FROM [Estoque] " & _
                                "WHERE [ExibirComoAdicional] = 0 and [Não Exibir no Cardápio] = 0 AND " & _
                                                                "[Loja] = @Loja AND [Ordem Mais Vendidos] <> 0 AND [Mais Vendidos] = 1 " & _
                                                      "ORDER BY [Ordem Touch], [Nome Produto]"
                    Else
                        ' This is the subgroup listing for the counter forms. It takes rows of the
                        ' given subgroup and store whose [Ordem Touch] is non-zero, excluding
                        ' add-ons and products hidden from the menu. Ties on the ordering value
                        ' are broken by product name, which fixes which of two equal values takes
                        ' the earlier button below.
                        strSql = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], ISNULL([Ordem Touch], 999999) as [Ordem Touch] FROM [Estoque] " & _
                                "WHERE [Subgrupo] = @Subgrupo AND [ExibirComoAdicional] = 0 and [Não Exibir no Cardápio] = 0 AND " & _
                                                                "[Loja] = @Loja And [Ordem Touch] <> 0 " & _
                                                      "ORDER BY [Ordem Touch], [Nome Produto]"
                    End If
                Else
                    If EhMaisVendidos Then
                        ' This is the same best-seller selection as the counter variant, with one
                        ' extra condition: [Desconto Automatico] = 0, which keeps those products
                        ' off the grid for the other sale forms.
                        strSql = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], [Ordem Mais Vendidos] as [Ordem Touch] FROM [Estoque] " & _
                                "WHERE [Não Exibir no Cardápio] = 0 AND [ExibirComoAdicional] = 0 AND " & _
                                                                "[Loja] = @Loja AND [Ordem Mais Vendidos] <> 0 And [Mais Vendidos] = 1 AND [Desconto Automatico] = 0 " & _
                                                      "ORDER BY [Ordem Touch], [Nome Produto]"
                    Else
                        ' This is the same subgroup selection as the counter variant, plus the
                        ' [Desconto Automatico] = 0 condition used by every non-counter sale form.
                        strSql = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], ISNULL([Ordem Touch], 999999) as [Ordem Touch] FROM [Estoque] " & _
                                "WHERE [Subgrupo] = @Subgrupo AND [Não Exibir no Cardápio] = 0 AND [ExibirComoAdicional] = 0 AND " & _
                                                                "[Loja] = @Loja AND [Ordem Touch] <> 0 AND [Desconto Automatico] = 0 " & _
                                                      "ORDER BY [Ordem Touch], [Nome Produto]"
                    End If
                End If
                ' The loop reads columns by position: the code at index 0, the button text at 1
                ' and the ordering value at 5. It reads the colours by name. Any change to a
                ' SELECT list must keep those three positions in all four queries.
                MyCmd = New SqlCommand(strSql, MyConn)
                If Not EhMaisVendidos Then
                    ' The subgroup is sent upper-cased. Whether [Subgrupo] still matches values
                    ' stored in other casings depends on the column's collation in SQL Server.
                    MyCmd.Parameters.AddWithValue("@Subgrupo", UCase(Subgrupo))
                End If
                ' All four queries filter on @Loja, so only products of ConfigLoja ever reach the
                ' grid.
                MyCmd.Parameters.AddWithValue("@Loja", ConfigLoja)
                ' Contador holds the absolute ordering position that the current row should
                ' occupy. IndexProduto is the page offset, so with IndexProduto = 24 the first
                ' button of the page corresponds to ordering value 25.
                Contador = IndexProduto + 1
                ' continuacadastro turns True at the first row whose ordering value reaches this
                ' page. contatodos counts rows from that point on, and it is the value tested both
                ' for a full page and for an empty one.
                Dim continuacadastro As Boolean = False
                Dim contatodos As Long = 0

                MyConn.Open()
                ' The reader keeps the connection busy until it is closed. Both are closed after
                ' the page loop, and again in Finally.
                MyRead = MyCmd.ExecuteReader()
                ' Rows arrive sorted by ordering value, then by name. Trace with IndexProduto = 24
                ' and ordering values 3, 25, 25, 30. The 3 is skipped. The first 25 lands on
                ' button 1. The second 25 lands on button 2, because Contador has already moved to
                ' 26. The 30 lands on button 6 after Contador climbs from 27 to 30, leaving
                ' buttons 3 to 5 blank.
                Do While MyRead.Read()
                    'verifica é nessa página
                    If Not continuacadastro Then
                        ' Rows with an ordering value below the page's first position belong to
                        ' earlier pages. Once one row qualifies, later rows are not tested again
                        ' here; since values arrive in ascending order, none of them can be lower.
                        If C_dblCampo(MyRead(5)) >= Contador Then
                            continuacadastro = True
                        Else
                            ' Continue Do applies to the innermost Do, which is the reader loop,
                            ' so this simply fetches the next row.
                            Continue Do
                        End If
                    End If

                    ' A gap in the ordering values pushes Contador forward so the row lands on the
                    ' button matching its own value, leaving the skipped buttons empty. A row
                    ' whose value is below Contador, such as a duplicate, does not move it back
                    ' and takes the next free slot instead.
                    While C_dblCampo(MyRead(5)) > Contador
                        Contador += 1
                        ' The cap bounds the climb for very large ordering values. Exit Do leaves
                        ' only the reader loop, not the outer page loop. Because rows are sorted
                        ' ascending, every unread row has an ordering value at least this large.
                        ' Example: a row valued 10000 makes Contador climb to 10000, which exceeds
                        ' 9999, so reading ends with that row unplaced but already counted toward
                        ' nothing further.
                        If Contador > 9999 Then
                            Exit Do
                        End If
                    End While

                    ' A row is counted here regardless of the slot it lands on. A slot above 36
                    ' matches no Case, so such a row fills no button, yet it still counts toward
                    ' the page-full limit and still makes the page non-empty.
                    contatodos += 1

                    ' The button number is the row's position within the page, Contador -
                    ' IndexProduto. With IndexProduto = 24 and Contador = 31, the row goes to
                    ' btnProduto7. Because gaps can raise Contador, a slot above 24 can be filled
                    ' even when the page size is 24.
                    Select Case Contador - IndexProduto

                        Case 1
                            ' Column 0, the product code, is passed through Primeira_Maiscula and
                            ' stored as the button's TagBotao. A NULL code leaves TagBotao
                            ' unchanged.
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto1.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            ' Column 1 supplies the caption through Primeira_Maiscula. A NULL
                            ' caption leaves TextoBotao unchanged.
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto1.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto1.Tag <> "" Then
                                ' The picture is looked up in a fixed folder, named as the product
                                ' code plus .jpg. The lookup runs only when the button's Tag
                                ' property compares unequal to an empty string, and a file is
                                ' loaded only if it exists, so a product with no picture keeps its
                                ' button without an image.
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    ' Image.FromFile keeps the file open for as long as the Image
                                    ' object lives, so the jpg stays locked while the button holds
                                    ' it.
                                    btnProduto1.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            ' The colour call needs all three colour columns to be non-NULL. And
                            ' evaluates every operand, which does no harm here because IsDBNull
                            ' has no side effects. If any one column is NULL, CarregaRGB is not
                            ' called and the button's colours are left unchanged.
                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto1, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        ' Every Case from 2 to 36 repeats the Case 1 steps for its own button:
                        ' code, caption, optional picture and colours. A change to how a button is
                        ' filled must be made in all 36 blocks to keep them alike.
                        Case 2
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto2.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto2.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto2.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto2.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto2, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        ' With IndexProduto = 0, a row valued 3 reaches this Case directly. On the
                        ' next page, with IndexProduto at 24 or 36, a row valued 27 or 39 lands
                        ' here.
                        Case 3
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto3.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto3.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto3.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto3.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto3, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 4
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto4.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto4.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto4.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto4.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto4, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 5
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto5.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto5.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto5.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto5.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto5, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        ' In the trace at the reader loop, the row valued 30 with IndexProduto =
                        ' 24 ends up here after the gap from 27 to 30.
                        Case 6
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto6.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto6.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto6.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto6.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto6, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 7
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto7.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto7.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto7.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto7.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto7, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 8
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto8.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto8.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto8.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto8.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto8, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 9
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto9.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto9.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto9.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto9.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto9, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        ' In 36-button mode, IndexProduto = 36 and a row valued 46 give Contador -
                        ' IndexProduto = 10, which selects this button.
                        Case 10
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto10.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto10.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto10.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto10.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto10, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 11
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto11.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto11.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto11.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto11.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto11, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 12
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto12.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto12.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto12.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto12.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto12, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        ' Slot 13 is also reached through collisions. With IndexProduto = 0 and
                        ' rows valued 1 to 12 already placed, a second row valued 12 arrives while
                        ' Contador is 13 and takes this button.
                        Case 13
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto13.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto13.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto13.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto13.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto13, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 14
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto14.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto14.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto14.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto14.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto14, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 15
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto15.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto15.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto15.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto15.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto15, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 16
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto16.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto16.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto16.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto16.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto16, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 17
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto17.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto17.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto17.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto17.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto17, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 18
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto18.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto18.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto18.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto18.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto18, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 19
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto19.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto19.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto19.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto19.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto19, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 20
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto20.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto20.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto20.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto20.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto20, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 21
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto21.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto21.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto21.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto21.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto21, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 22
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto22.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto22.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto22.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto22.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto22, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 23
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto23.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto23.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto23.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto23.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto23, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        ' In 24-button mode, when the 24th counted row fills this button, the
                        ' page-full test below stops reading right after it. When gaps occurred,
                        ' the 24th row may land on a higher slot instead, and a row in this slot
                        ' need not be the 24th.
                        Case 24
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto24.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto24.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto24.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto24.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto24, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        ' Slots 25 to 36 are filled in 36-button mode. In 24-button mode they are
                        ' filled only when gaps carry Contador past IndexProduto + 24 before 24
                        ' rows have been counted. For example, IndexProduto = 0 with values 1 and
                        ' 30 puts the second row on btnProduto30.
                        Case 25
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto25.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto25.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto25.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto25.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto25, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 26
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto26.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto26.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto26.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto26.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto26, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 27
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto27.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto27.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto27.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto27.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto27, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 28
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto28.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto28.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto28.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto28.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto28, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 29
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto29.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto29.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto29.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto29.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto29, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 30
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto30.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto30.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto30.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto30.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto30, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 31
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto31.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto31.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto31.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto31.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto31, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 32
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto32.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto32.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto32.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto32.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto32, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 33
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto33.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto33.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto33.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto33.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto33, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 34
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto34.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto34.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto34.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto34.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto34, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        Case 35
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto35.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto35.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto35.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto35.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto35, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If

                        ' This is the last mapped slot. A row whose slot comes out above 36 skips
                        ' every Case, as described at the row count above.
                        Case 36
                            If Not IsDBNull(MyRead(0)) Then
                                btnProduto36.TagBotao = Primeira_Maiscula(MyRead(0))
                            End If
                            If Not IsDBNull(MyRead(1)) Then
                                btnProduto36.TextoBotao = Primeira_Maiscula(MyRead(1))
                            End If
                            ' VERIFICAR SE EXISTE A IMAGEM, SE EXISTIR...
                            If btnProduto36.Tag <> "" Then
                                Dim file1 As New FileInfo("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                If file1.Exists Then
                                    btnProduto36.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyRead(0) & ".jpg")
                                End If
                            End If

                            If Not IsDBNull(MyRead("Botao Touch Cor 1")) And Not IsDBNull(MyRead("Botao Touch Cor 2")) And Not IsDBNull(MyRead("Botao Touch Cor 3")) Then
                                CarregaRGB(btnProduto36, MyRead("Botao Touch Cor 1"), MyRead("Botao Touch Cor 2"), MyRead("Botao Touch Cor 3"))
                            End If
                    End Select

                    ' The page-full limit follows the same setting as the step-back amount below:
                    ' 36 rows when Config_Balcao_Nao_Usar_Observacao_Touch is set, otherwise 24.
                    ' This Exit Do leaves only the reader loop. The outer loop then ends, because
                    ' contatodos is non-zero.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Balcao_Nao_Usar_Observacao_Touch Then
                        If contatodos = 36 Then
                            Exit Do
                        End If
                    Else
                        If contatodos = 24 Then
                            Exit Do
                        End If
                    End If
                    ' The next row is aimed at the following position. This runs only once
                    ' continuacadastro is True, so consecutive values and duplicates fill
                    ' consecutive buttons.
                    If continuacadastro Then
                        Contador += 1
                    End If
                Loop

                ' A page with no counted rows and a positive offset steps back one page and
                ' queries again. Example in 24-button mode: IndexProduto = 48 with rows valued 1
                ' to 30 skips all 30 rows, so IndexProduto becomes 24, and the second pass fills
                ' buttons 1 to 6 from values 25 to 30. With IndexProduto = 0 and no rows, the loop
                ' exits and the grid stays erased. Because IndexProduto is form state, the caller
                ' sees the changed offset afterwards.
                If contatodos = 0 And IndexProduto > 0 Then
                    'não tem produtos para exibir, então voltar um index
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Balcao_Nao_Usar_Observacao_Touch Then

                        ' The step sizes here equal the page-full limits above, so a step back
                        ' lands on the previous page boundary rather than partway into a page.
                        IndexProduto -= 36
                    Else
                        IndexProduto -= 24
                    End If
                    ' The connection is closed here before the next pass assigns a new one to
                    ' MyConn.
                    MyConn.Close()
                Else
                    ' This Exit Do leaves the outer page loop, because the reader loop has already
                    ' finished.
                    Exit Do
                End If
            Loop

            ' On a normal exit, the last pass's reader and connection are closed here. The Finally
            ' block repeats both closes; SqlConnection.Close on an already closed connection does
            ' nothing.
            If Not MyRead.IsClosed Then
                MyRead.Close()
            End If

            If MyConn.State = ConnectionState.Open Then MyConn.Close()
        Finally
            ' This also runs when a query, a file check or an image load throws; the exception
            ' still propagates after these closes. The Nothing checks cover a failure that happens
            ' before the first reader or connection was created.
            If MyRead IsNot Nothing AndAlso Not MyRead.IsClosed Then MyRead.Close()
            If MyConn IsNot Nothing Then MyConn.Close()
        End Try
    End Function
#End Region

End Class
