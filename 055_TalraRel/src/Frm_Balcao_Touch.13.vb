' Fills the touch-screen product buttons PWBTProduto1 to PWBTProduto36 from the Estoque table,
' either for one subgroup or for the best-seller list, limited to the store in UsarCLS.ConfigLoja.
' The form field IndexProduto is the page offset shared with the rest of the form: rows ordered
' before IndexProduto + 1 are passed over, and each later row's order value becomes a position
' whose distance from IndexProduto picks the button. Reading stops after 36 or 24 counted rows,
' depending on UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch. Buttons are cleared first, so
' unused slots stay blank, and an empty page that is not the first moves IndexProduto back and
' queries again.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Balcao_Touch : Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Subgrupo chooses the list: any non-empty value filters by that subgroup, and an empty string
    ''' selects the best-seller list. The page shown is not a parameter but the form field
    ''' IndexProduto, which this function reads as the page offset and may lower on an empty page,
    ''' so a caller that pages forward or back must change that field before calling.
    ''' </summary>
    Private Function CarregaProduto(ByVal Subgrupo As String) As Boolean
        ' Callers get False on every normal return; failures surface as exceptions instead.
        CarregaProduto = False
        'Carrega os Produtos
        Dim connection As SqlConnection = Nothing
        ' Declared outside the loop so the Finally block can close the reader from the last pass;
        ' each pass of the outer loop assigns a new reader to it.
        Dim dr As SqlDataReader = Nothing
        ' There is no Catch, and clearing happens only once before the loop, so buttons already
        ' filled when an error occurs keep their new values while the error travels to the caller.
        Try
            'Apaga os botões antes de Preenchê-los
            FrmEraseBotaoProduto()


            ' Runs the query once per page attempt; it only loops again when the requested page
            ' came back empty and an earlier page exists.
            While True
                ' A fresh connection is built from UsarCLS.ConexaoDados on every pass, because the
                ' retry branch below closes the previous one before looping.
                connection = New SqlConnection(UsarCLS.ConexaoDados)

                ' Only whether Subgrupo is exactly empty matters here; a value such as a single
                ' space is not empty and runs the subgroup query, which then matches that
                ' upper-cased value.
                Dim ProdutoTodos As Boolean = False

                ' An empty subgroup selects the best-seller list instead of one subgroup.
                If Subgrupo = "" Then ProdutoTodos = True

                ' All four possible queries return the same six columns in the same order, and
                ' this matters because the cases below read the code and text by position 0 and 1
                ' and the colours and order by name.
                Dim selectString As String

                'Verifica se é vendas no Balcao para exibição dos produtos sem observação
                If InStr(UsarCLS.FrmVenda, "Balcão") Then
                    ' Reached when InStr finds "Balcão" anywhere in UsarCLS.FrmVenda; InStr
                    ' returns the 1-based position of the match, and any non-zero position is
                    ' taken as True by the If.
                    If ProdutoTodos = True Then
                        ' The best-seller order is aliased as [Ordem Touch] so the paging below
                        ' reads one column name for both lists. Rows with order 0 or without the
                        ' best-seller flag are left out.
                        selectString = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], [Ordem Mais Vendidos] as [Ordem Touch] FROM [Estoque] WHERE [Não Exibir no Cardápio] = 0 AND [Loja] = @Loja AND [Ordem Mais Vendidos] <> 0 AND [Mais Vendidos] = 1 ORDER BY [Ordem Touch], [Nome Produto]"
                    Else
                        ' Rows with [Ordem Touch] 0 are left out. Sorting by order and then name
                        ' is what the page skipping below relies on.
                        selectString = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], ISNULL([Ordem Touch], 999999) as [Ordem Touch] FROM [Estoque] WHERE [Subgrupo] = @Subgrupo AND [Não Exibir no Cardápio] = 0 AND [Loja] = @Loja And [Ordem Touch] <> 0 ORDER BY [Ordem Touch], [Nome Produto]"
                    End If
                Else

                    ' Outside counter sales the best-seller list also leaves out rows with
                    ' [Desconto Automatico] set; apart from that filter, this query matches the
                    ' counter best-seller query.
                    If ProdutoTodos = True Then
                        ' Like the counter version, it lists only rows with a non-zero best-seller
                        ' order and the best-seller flag set, sorted by that order and then by
                        ' name.
                        selectString = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], [Ordem Mais Vendidos] as [Ordem Touch] FROM [Estoque] WHERE [Não Exibir no Cardápio] = 0 AND [Loja] = @Loja AND [Ordem Mais Vendidos] <> 0 And [Mais Vendidos] = 1 AND [Desconto Automatico] = 0 ORDER BY [Ordem Touch], [Nome Produto]"
                    Else
                        ' Same as the counter subgroup query plus the [Desconto Automatico] = 0
                        ' filter, with the same sort the page skipping needs.
                        selectString = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], ISNULL([Ordem Touch], 999999) as [Ordem Touch] FROM [Estoque] WHERE [Subgrupo] = @Subgrupo AND [Não Exibir no Cardápio] = 0 AND [Loja] = @Loja AND [Ordem Touch] <> 0 AND [Desconto Automatico] = 0 ORDER BY [Ordem Touch], [Nome Produto]"
                    End If

                End If

                ' The store and subgroup travel as parameters, not as text joined into the SQL, so
                ' their values cannot change the statement itself.
                Dim Cmd As New SqlCommand(selectString, connection)
                ' Every query filters by this store value, so products of other stores never reach
                ' the grid; the value is read again on each pass.
                Cmd.Parameters.AddWithValue("@Loja", UsarCLS.ConfigLoja)
                ' The subgroup is bound upper-cased, and it is bound even for the best-seller
                ' queries, which do not use it.
                Cmd.Parameters.AddWithValue("@Subgrupo", UCase$(Subgrupo))

                ' The first grid position of the page is one past IndexProduto. Example:
                ' IndexProduto 0 starts at 1, and 36 starts at 37.
                Dim IndexAtual As Long = (IndexProduto + 1)
                ' Counts the rows taken for this page after the skip. It decides both when the
                ' page is full and, after the read, whether the page came back empty and a retry
                ' is needed.
                Dim NumRegistros As Long = 0
                ' Starts False on every pass and, once set, stays True for the rest of that pass,
                ' which is what lets later rows skip the earlier-page test.
                Dim Pulou As Boolean = False

                ' Opened just before the query runs; on an empty retry it is closed below and a
                ' new connection is opened on the next pass.
                connection.Open()

                ' One forward-only read per pass. Rows arrive in the ORDER BY order, and both the
                ' skip and the slot placement rely on that order.
                dr = Cmd.ExecuteReader
                ' Ends when the rows run out or when an Exit While further down is reached; those
                ' Exit While statements leave only this read loop, and the outer loop then decides
                ' whether to retry.
                While dr.Read
                    'Pula os produtos Anteriores
                    If Not Pulou Then
                        ' Rows ordered below the first position of this page belong to earlier
                        ' pages and are passed over without being counted. The query sorts by
                        ' order ascending, so once one row reaches the position, no later row
                        ' needs this check.
                        If C_dblCampo(dr("Ordem Touch")) >= IndexAtual Then
                            ' From here on every row, including this one, is placed by position.
                            Pulou = True
                        Else
                            ' Jumps past slot placement and counting; since Pulou is still False,
                            ' IndexAtual also stays at the page start for the next row.
                            GoTo ProximoRegistro
                        End If
                    End If
' Re-entered by GoTo until IndexAtual catches up with the row's order value, so gaps in order
' values leave buttons blank. Example: IndexProduto 0 with orders 1 and 4; the first row takes
' slot 1, IndexAtual becomes 2, and the second row raises it to 3 and then 4 and lands in slot 4,
' leaving slots 2 and 3 as clearing left them.
PulaProduto:
                    'Verifica se é o mais velho de todos, inserido por ex. no dia anterior apos a abertura da mesa
                    If C_dblCampo(dr("Ordem Touch")) > IndexAtual Then
                        ' The position is never advanced past 9999; a row ordered beyond that ends
                        ' the read for this page.
                        If IndexAtual >= 9999 Then Exit While
                        ' Steps one position at a time; the 9999 check above caps how far a single
                        ' row can push it.
                        IndexAtual = IndexAtual + 1
                        ' Goes back to test the same row against the new position, without reading
                        ' another row.
                        GoTo PulaProduto
                    End If

                    ' Every row past the skip is counted, including one whose slot falls outside
                    ' the grid. The page limit below works on this count, not on slot numbers.
                    NumRegistros = NumRegistros + 1

                    ' Screen slot is the position minus the page offset. Example: IndexAtual 27
                    ' with IndexProduto 24 gives slot 3.
                    Dim TmpIndexAtual As Long = (IndexAtual - IndexProduto)

                    ' A row whose slot is outside 1 to 36 is already counted but is not shown.
                    If TmpIndexAtual > 36 Or TmpIndexAtual < 1 Then GoTo ProximoRegistro

                    ' Only 1 to 36 can reach here after the range check above. Each case writes
                    ' only to the button whose number matches the slot, so adding buttons means
                    ' adding cases and raising that range.
                    Select Case TmpIndexAtual

                        Case 1
                            ' Every case repeats these steps for its own button. Tag gets the
                            ' product code, Text gets the button text, the picture is loaded when
                            ' a file named after the code exists, and the colours are set when all
                            ' three are present. A null code or text leaves that property as it
                            ' was.
                            If Not IsDBNull(dr(0)) Then PWBTProduto1.Tag = Primeira_Maiscula(dr(0))
                            ' The label comes from column 1, [Texto Botão Touch]; [Nome Produto]
                            ' is used only for sorting and never shown.
                            If Not IsDBNull(dr(1)) Then PWBTProduto1.Text = Primeira_Maiscula(dr(1))
                            ' Reads the Tag just set above, so these two lines must stay in this
                            ' order. The Tag is compared as a string, and an empty Tag skips the
                            ' file check entirely.
                            If PWBTProduto1.Tag <> "" Then
                                ' The picture path is the fixed folder plus the product code plus
                                ' ".jpg". With no file, the button gets no picture. Image.FromFile
                                ' keeps the file locked while the image is in use.
                                Dim UMFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                ' The file name is built from the raw column value dr(0), not from
                                ' the Tag written through Primeira_Maiscula, so the picture file
                                ' has to be named after the code exactly as stored.
                                If UMFile.Exists Then PWBTProduto1.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            ' Colours are applied only when all three columns are non-null; a
                            ' partly filled set leaves the button's colours unchanged.
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                ' CarregaRGB receives the button and the three raw column values;
                                ' no conversion or range check is done before the call.
                                Me.CarregaRGB(Me.PWBTProduto1, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        ' Slot 2 is position IndexProduto + 2. Example: on the first page that is
                        ' position 2, and on a page starting with IndexProduto 36 it is position
                        ' 38.
                        Case 2
                            ' The Tag is written before the picture check below reads it, the same
                            ' order as every other case.
                            If Not IsDBNull(dr(0)) Then PWBTProduto2.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto2.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto2.Tag <> "" Then
                                ' The FileInfo is used only to test that the file exists; it is a
                                ' local of this case and is not kept.
                                Dim DOISFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If DOISFile.Exists Then PWBTProduto2.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            ' The three tests are joined with And, not AndAlso, so all three
                            ' IsDBNull calls run even when the first column is already null; the
                            ' result is the same.
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto2, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 3
                            If Not IsDBNull(dr(0)) Then PWBTProduto3.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto3.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto3.Tag <> "" Then
                                Dim TRESFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TRESFile.Exists Then PWBTProduto3.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto3, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        ' Example: with IndexProduto 36, slot 4 holds the row placed at position
                        ' 40.
                        Case 4
                            If Not IsDBNull(dr(0)) Then PWBTProduto4.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto4.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto4.Tag <> "" Then
                                Dim QUATROFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If QUATROFile.Exists Then PWBTProduto4.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto4, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 5
                            If Not IsDBNull(dr(0)) Then PWBTProduto5.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto5.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto5.Tag <> "" Then
                                Dim CINCOFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If CINCOFile.Exists Then PWBTProduto5.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto5, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 6
                            If Not IsDBNull(dr(0)) Then PWBTProduto6.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto6.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto6.Tag <> "" Then
                                Dim SEISFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If SEISFile.Exists Then PWBTProduto6.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto6, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 7
                            If Not IsDBNull(dr(0)) Then PWBTProduto7.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto7.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto7.Tag <> "" Then
                                Dim SETEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If SETEFile.Exists Then PWBTProduto7.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto7, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 8
                            If Not IsDBNull(dr(0)) Then PWBTProduto8.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto8.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto8.Tag <> "" Then
                                Dim OITOFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If OITOFile.Exists Then PWBTProduto8.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto8, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 9
                            If Not IsDBNull(dr(0)) Then PWBTProduto9.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto9.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto9.Tag <> "" Then
                                Dim NOVEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If NOVEFile.Exists Then PWBTProduto9.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto9, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 10
                            If Not IsDBNull(dr(0)) Then PWBTProduto10.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto10.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto10.Tag <> "" Then
                                Dim DEZFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If DEZFile.Exists Then PWBTProduto10.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto10, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 11
                            If Not IsDBNull(dr(0)) Then PWBTProduto11.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto11.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto11.Tag <> "" Then
                                Dim ONZEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If ONZEFile.Exists Then PWBTProduto11.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto11, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        ' On the first page slot 12 is position 12. A row whose order value is 12
                        ' lands here only if no order value earlier on the page appeared twice,
                        ' because each duplicate pushes later rows one slot along.
                        Case 12
                            If Not IsDBNull(dr(0)) Then PWBTProduto12.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto12.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto12.Tag <> "" Then
                                Dim DOZEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If DOZEFile.Exists Then PWBTProduto12.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto12, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 13
                            If Not IsDBNull(dr(0)) Then PWBTProduto13.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto13.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto13.Tag <> "" Then
                                Dim TREZEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TREZEFile.Exists Then PWBTProduto13.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto13, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 14
                            If Not IsDBNull(dr(0)) Then PWBTProduto14.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto14.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto14.Tag <> "" Then
                                Dim QUATORZEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If QUATORZEFile.Exists Then PWBTProduto14.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto14, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 15
                            If Not IsDBNull(dr(0)) Then PWBTProduto15.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto15.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto15.Tag <> "" Then
                                Dim QUINZEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If QUINZEFile.Exists Then PWBTProduto15.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto15, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 16
                            If Not IsDBNull(dr(0)) Then PWBTProduto16.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto16.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto16.Tag <> "" Then
                                Dim DEZESSEISFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If DEZESSEISFile.Exists Then PWBTProduto16.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto16, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 17
                            If Not IsDBNull(dr(0)) Then PWBTProduto17.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto17.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto17.Tag <> "" Then
                                Dim DEZESSETEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If DEZESSETEFile.Exists Then PWBTProduto17.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto17, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 18
                            If Not IsDBNull(dr(0)) Then PWBTProduto18.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto18.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto18.Tag <> "" Then
                                Dim DEZOITOFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If DEZOITOFile.Exists Then PWBTProduto18.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto18, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 19
                            If Not IsDBNull(dr(0)) Then PWBTProduto19.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto19.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto19.Tag <> "" Then
                                Dim DEZENOVEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If DEZENOVEFile.Exists Then PWBTProduto19.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto19, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        ' Same steps as the other cases, for button 20.
                        Case 20
                            If Not IsDBNull(dr(0)) Then PWBTProduto20.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto20.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto20.Tag <> "" Then
                                Dim VINTEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTEFile.Exists Then PWBTProduto20.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                ' Calls the same CarregaRGB on this form as the other cases;
                                ' leaving out the Me. qualifier changes nothing.
                                CarregaRGB(PWBTProduto20, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 21
                            If Not IsDBNull(dr(0)) Then PWBTProduto21.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto21.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto21.Tag <> "" Then
                                Dim VINTEUMFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTEUMFile.Exists Then PWBTProduto21.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto21, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 22
                            If Not IsDBNull(dr(0)) Then PWBTProduto22.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto22.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto22.Tag <> "" Then
                                Dim VINTEDOISFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTEDOISFile.Exists Then PWBTProduto22.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto22, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 23
                            If Not IsDBNull(dr(0)) Then PWBTProduto23.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto23.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto23.Tag <> "" Then
                                Dim VINTETRESFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTETRESFile.Exists Then PWBTProduto23.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto23, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        ' With 24 rows per page and order values that run without gaps or
                        ' duplicates, this is the last button filled, because the 24th counted row
                        ' ends the read right after placement.
                        Case 24
                            If Not IsDBNull(dr(0)) Then PWBTProduto24.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto24.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto24.Tag <> "" Then
                                Dim VINTEQUATROFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTEQUATROFile.Exists Then PWBTProduto24.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto24, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        ' With 24 rows per page, slots 25 to 36 are reached only when gaps push
                        ' positions past the row count. Example: IndexProduto 0 with orders 1 to
                        ' 23 and then 30 puts the 24th row at position 30, so slot 30, and then
                        ' the read stops.
                        Case 25
                            If Not IsDBNull(dr(0)) Then PWBTProduto25.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto25.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto25.Tag <> "" Then
                                Dim VINTECINCOFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTECINCOFile.Exists Then PWBTProduto25.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto25, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 26
                            If Not IsDBNull(dr(0)) Then PWBTProduto26.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto26.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto26.Tag <> "" Then
                                Dim VINTESEISFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTESEISFile.Exists Then PWBTProduto26.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto26, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 27
                            If Not IsDBNull(dr(0)) Then PWBTProduto27.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto27.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto27.Tag <> "" Then
                                Dim VINTESETEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTESETEFile.Exists Then PWBTProduto27.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto27, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 28
                            If Not IsDBNull(dr(0)) Then PWBTProduto28.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto28.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto28.Tag <> "" Then
                                Dim VINTEOITOFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTEOITOFile.Exists Then PWBTProduto28.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto28, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 29
                            If Not IsDBNull(dr(0)) Then PWBTProduto29.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto29.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto29.Tag <> "" Then
                                Dim VINTENOVEFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If VINTENOVEFile.Exists Then PWBTProduto29.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto29, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        ' In the example at case 25, this is the button that the 24th row fills,
                        ' while slots 24 to 29 stay blank.
                        Case 30
                            If Not IsDBNull(dr(0)) Then PWBTProduto30.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto30.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto30.Tag <> "" Then
                                Dim TRINTAFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TRINTAFile.Exists Then PWBTProduto30.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto30, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If

                        ' A duplicate shifts rows here. Example: on the first page, with orders 1
                        ' to 30 where order 5 appears twice, the row with order 30 is placed at
                        ' position 31 and shows in this slot.
                        Case 31
                            If Not IsDBNull(dr(0)) Then PWBTProduto31.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto31.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto31.Tag <> "" Then
                                Dim TRINTAUMFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TRINTAUMFile.Exists Then PWBTProduto31.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto31, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If
                        Case 32
                            If Not IsDBNull(dr(0)) Then PWBTProduto32.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto32.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto32.Tag <> "" Then
                                Dim TRINTADOISFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TRINTADOISFile.Exists Then PWBTProduto32.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto32, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If

                        Case 33
                            If Not IsDBNull(dr(0)) Then PWBTProduto33.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto33.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto33.Tag <> "" Then
                                Dim TRINTATRESFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TRINTATRESFile.Exists Then PWBTProduto33.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto33, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If

                        Case 34
                            If Not IsDBNull(dr(0)) Then PWBTProduto34.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto34.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto34.Tag <> "" Then
                                Dim TRINTAQUATROFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TRINTAQUATROFile.Exists Then PWBTProduto34.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto34, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If

                        Case 35
                            If Not IsDBNull(dr(0)) Then PWBTProduto35.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto35.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto35.Tag <> "" Then
                                Dim TRINTACINCOFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TRINTACINCOFile.Exists Then PWBTProduto35.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto35, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If

                        ' The last button. A row whose slot works out to 37 or more is still
                        ' counted, so with gaps a page can reach its row limit with fewer buttons
                        ' filled than rows read.
                        Case 36
                            If Not IsDBNull(dr(0)) Then PWBTProduto36.Tag = Primeira_Maiscula(dr(0))
                            If Not IsDBNull(dr(1)) Then PWBTProduto36.Text = Primeira_Maiscula(dr(1))
                            If PWBTProduto36.Tag <> "" Then
                                Dim TRINTASEISFile As New FileInfo("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                                If TRINTASEISFile.Exists Then PWBTProduto36.Image = Image.FromFile("c:\ms\sellerionet\imagens\" & dr(0) & ".jpg")
                            End If
                            If Not IsDBNull(dr("Botao Touch Cor 1")) And Not IsDBNull(dr("Botao Touch Cor 2")) And Not IsDBNull(dr("Botao Touch Cor 3")) Then
                                Me.CarregaRGB(Me.PWBTProduto36, dr("Botao Touch Cor 1"), dr("Botao Touch Cor 2"), dr("Botao Touch Cor 3"))
                            End If

                    End Select
' Skipped rows also jump here, so they go through the page limit check without adding to the
' count.
ProximoRegistro:
                    'Abre uma nova tela caso Nao seja Vendas no Balcao
                    If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then
                        ' 36 rows per page when this setting is on, matching the 36 buttons. The
                        ' test runs after the row is placed, so the 36th row is shown before the
                        ' read stops, and rows after it stay unread for later pages.
                        If NumRegistros = 36 Then Exit While
                    Else
                        ' 24 rows per page otherwise. NumRegistros rises by one at a time and is
                        ' tested after each row, so checking for equality is enough to stop at
                        ' exactly 24.
                        If NumRegistros = 24 Then Exit While
                    End If
                    ' The position only advances once skipping has ended. A second row with the
                    ' same order value therefore takes the next slot and pushes every following
                    ' row one slot along. Example: orders 5, 5, 6 fill positions 5, 6 and 7.
                    If Pulou Then IndexAtual = IndexAtual + 1
                End While
                ' An empty page that is not the first steps back one page size and runs the query
                ' again. Example: IndexProduto 72 with 36 per page and no rows retries at 36. This
                ' repeats until a page has rows or IndexProduto is 0 or less, and the new
                ' IndexProduto stays in the field for the caller.
                If NumRegistros = 0 And IndexProduto > 0 Then
                    ' The step back uses the same 36-or-24 choice as the page limit above, so it
                    ' moves back by exactly one page of rows.
                    If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then
                        ' IndexProduto may end below zero, for example 20 - 36 gives -16. The
                        ' outer loop then stops after that pass whatever it finds, because a retry
                        ' needs IndexProduto above 0.
                        IndexProduto = IndexProduto - 36
                    Else
                        ' Example: IndexProduto 48 with no rows becomes 24, and the next pass
                        ' starts at position 25.
                        IndexProduto = IndexProduto - 24
                    End If
                    ' Each pass of the outer loop opens a new connection, so the one from the
                    ' empty pass is closed before retrying.
                    connection.Close()
                Else
                    ' Reached when the page has rows or when the first page is empty; an empty
                    ' first page leaves every button as it was after clearing.
                    Exit While
                End If
            End While
        Finally
            ' Closes the reader and connection left from the last pass of the outer loop.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            ' Runs on the exception path too, so a pass that fails while reading or loading
            ' pictures still closes the connection it opened.
            If connection IsNot Nothing Then connection.Close()
        End Try
        ' Reached only when no exception occurred. The value is set at entry and is not reassigned
        ' anywhere in between.
        Return CarregaProduto
    End Function

End Class
