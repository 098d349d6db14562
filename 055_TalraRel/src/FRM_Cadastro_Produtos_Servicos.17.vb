' Exports the current store's product list to text files for two scale formats, removes a product
' from an auxiliary stock, stores the product photo used on the touch button, sets that button's
' colours and opens the price adjustment screen. Both exports run the same query filtered by
' ConfigLoja, build the whole file as one string while reading rows, and write it with
' Grava_Arquivo_Texto only after the connection is closed. Removing an auxiliary-stock row passes
' an access check, a zero-quantity check and a confirmation before it runs a stored procedure,
' then reloads the grid through CarregaEstoqueAxuiliar. Seleciona and TelaReajuste both set the
' form's linha field to GridView2's focused row before loading that product.
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' After the access check and a yes, reads every shown product with a sector for the current
    ''' store and writes two files: CADTXT with one concatenated record per product, and SETORTXT
    ''' with sector, code and a constant tail per product.
    ''' </summary>
    Private Sub PbMenuFilizola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFilizola.Click
        Try

            ' PbMenuUrano_Click checks the same right name with the same flags, so a user who
            ' passes here also passes there.
            If FuncoesDados.UsarCLS.ChecaDireitoAcesso("EXPORTAR CADASTRO PARA BALANÇA", FuncoesDados.UsarCLS.ConfigUsuarioCodigo, FuncoesDados.UsarCLS.ConfigGuidUsuario, 1, 1, 1, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If

            Dim Termina As String

            Termina = MsgBox("Copiar todo o cadastro para o arquivo CADTXT.TXT ?", vbYesNo + vbQuestion, FuncoesDados.UsarCLS.paf_nome)
            If Termina = vbNo Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor

            ' The query keeps rows where [Não Exibir no Cardápio] is 0 and setor is not empty,
            ' ordered by product code, so file lines follow code order. The store goes in as a
            ' parameter and is not pasted into the SQL text.
            Using ConexaoSQL As New SqlConnection(FuncoesDados.UsarCLS.ConexaoDados)
                Dim MyCommand As New SqlCommand("Select * from Estoque " & _
                                                "Where [Não Exibir no Cardápio]=0 and " & _
                                                "setor<>'' and loja=@loja " & _
                                                "order by [código produto]", ConexaoSQL)
                MyCommand.Parameters.Add(New SqlParameter("@loja", FuncoesDados.UsarCLS.ConfigLoja))

                ConexaoSQL.Open()
                Dim MyReader As SqlClient.SqlDataReader

                ' Both outputs are built in memory by concatenation and written only after the
                ' loop, so nothing reaches disk if reading or conversion throws first.
                Dim arquivo_dado As String = ""
                Dim arquivo_dado_setores As String = ""

                ' These fields live outside the loop and are cleared at the start of each product, so
                ' a NULL column leaves a blank or zero value.
                Dim DadoProduto As String = ""
                Dim DadoCodigo As String = ""
                Dim DadoReferencia As String = ""
                Dim DadoValidadeDesconto As String = ""
                Dim DadoSetor As String = ""
                Dim DadoUnidadeDefault As String
                Dim DadoVariavel As String = ""
                Dim DadoPreco As String = ""

                MyReader = MyCommand.ExecuteReader()

                While MyReader.Read

                    If Not IsDBNull(MyReader("Código Produto")) Then
                        'CADASTRO PRODUTOS
                        DadoProduto = FuncoesDados.UsarCLS.Formata_Texto_Fixo("", 22, 1)
                        DadoSetor = FuncoesDados.UsarCLS.Formata_Texto_Fixo("", 12, 1)
                        DadoVariavel = FuncoesDados.UsarCLS.Formata_Numero_Fixo(0, 3, 0)
                        DadoPreco = CDbl(0).ToString("00000.00")
                        If Not IsDBNull(MyReader("Nome Produto")) Then
                            ' Mid keeps only the first 22 characters, so at most 22 are passed to
                            ' the fixed-width helper.
                            DadoProduto = FuncoesDados.UsarCLS.Formata_Texto_Fixo(Mid(MyReader("Nome Produto"), 1, 22), 22, 1)
                        End If
                        If Not IsDBNull(MyReader("Setor")) Then
                            DadoSetor = FuncoesDados.UsarCLS.Formata_Texto_Fixo(Mid(MyReader("Setor"), 1, 12), 12, 1)
                        End If
                        If Not IsDBNull(MyReader("Código Referência")) Then
                            DadoReferencia = FuncoesDados.UsarCLS.Formata_Texto_Fixo(Mid(MyReader("Código Referência"), 1, 50), 50, 1)
                        End If
                        If Not IsDBNull(MyReader("Validade2")) Then
                            DadoValidadeDesconto = FuncoesDados.UsarCLS.Formata_Texto_Fixo(Mid(MyReader("Validade2"), 1, 5), 5, 1)
                        End If
                        ' Unit rule for this scale: a unit starting with U or P gives "U", exactly
                        ' "KG" gives "P", and any other unit or NULL gives "U". For example, "UN"
                        ' and "PC" give "U", and "KG" gives "P".
                        If Not IsDBNull(MyReader("Unidade")) Then
                            If Mid(MyReader("Unidade"), 1, 1) = "U" Or Mid(MyReader("Unidade"), 1, 1) = "P" Then
                                DadoUnidadeDefault = "U"
                            Else
                                If MyReader("Unidade") = "KG" Then
                                    DadoUnidadeDefault = "P"
                                Else
                                    DadoUnidadeDefault = "U"
                                End If
                            End If
                        Else
                            DadoUnidadeDefault = "U"
                        End If
                        If Not IsDBNull(MyReader("Validade1")) Then
                            DadoVariavel = FuncoesDados.UsarCLS.Formata_Numero_Fixo(MyReader("Validade1"), 3, 0)
                        End If
                        If Not IsDBNull(MyReader("Código Produto")) Then
                            ' The code is formatted six digits wide, which matches the length
                            ' limit checked before the line is added.
                            DadoCodigo = FuncoesDados.UsarCLS.Formata_Numero_Fixo(MyReader("Código Produto"), 6, 0)
                        End If
                        If Not IsDBNull(MyReader("Preço Venda")) Then
                            ' The pattern uses the current culture's decimal separator. The comma
                            ' is removed when the line is built, so under a comma culture 12.5
                            ' becomes 00012,50 and then 0001250.
                            DadoPreco = CDbl(MyReader("Preço Venda")).ToString("00000.00")
                        End If

                        ' The check counts the digits of the numeric code, not of the padded text,
                        ' so 999999 is written and 1000000 is skipped. A skipped product adds a
                        ' line to neither file.
                        Dim id_baleado As Long = Util.Numero.c_double(MyReader("Código Produto"))
                        'CASO SEJA MENOR DO DEU ou igual grava a balança
                        If Len(CStr(id_baleado).Trim) <= 6 Then

                            'CADASTRO PARA A BALANÇA
                            arquivo_dado = arquivo_dado + DadoCodigo + DadoUnidadeDefault + DadoProduto + Replace(DadoPreco, ",", "") + DadoVariavel + FuncoesDados.UsarCLS.PulaLinhaImpressao
                            ' The sector record pairs the 12-wide sector with the same six-digit
                            ' code and a constant 0000 tail.
                            arquivo_dado_setores = arquivo_dado_setores + DadoSetor + DadoCodigo + "0000" + FuncoesDados.UsarCLS.PulaLinhaImpressao
                        End If
                    End If
                End While
                ' The connection is closed before the file writes, so the database is not held
                ' while the disk is written.
                ConexaoSQL.Close()

                ' The cursor is restored before the message boxes appear, and Finally resets it
                ' again on every path, errors included.
                Cursor = Cursors.Default

                ' Each file is written whole from the text built in memory. A failed write shows an
                ' error, the run goes on, and success is reported only when both were written.
                Dim gravado As Boolean = True
                If FuncoesDados.UsarCLS.Grava_Arquivo_Texto("C:\MS\MISTERCHEFNET\CADTXT.txt", arquivo_dado) = False Then
                    MsgBox("Erro ao gravar o arquivo C:\MS\MISTERCHEFNET\CADTXT.txt", 16, FuncoesDados.UsarCLS.paf_nome)
                    gravado = False
                End If
                If FuncoesDados.UsarCLS.Grava_Arquivo_Texto("C:\MS\MISTERCHEFNET\SETORTXT.txt", arquivo_dado_setores) = False Then
                    MsgBox("Erro ao gravar o arquivo C:\MS\MISTERCHEFNET\SETORTXT.txt", 16, FuncoesDados.UsarCLS.paf_nome)
                    gravado = False
                End If
                If gravado Then
                    MsgBox("Arquivos C:\MS\MISTERCHEFNET\CADTXT.TXT e C:\MS\MISTERCHEFNET\SETORES.TXT gravados com sucesso.", 64, FuncoesDados.UsarCLS.paf_nome)
                End If
            End Using

        Catch ex As Exception
            ' An error in the query, the reading or a conversion shows only its message, and no
            ' file is written when it happens before the write calls.
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Writes PRODUTOS.TXT with one line per product and space-separated fields. It uses the same
    ''' access check and query as the other export, plus a choice of RF marker.
    ''' </summary>
    Private Sub PbMenuUrano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuUrano.Click
        Try

            If FuncoesDados.UsarCLS.ChecaDireitoAcesso("EXPORTAR CADASTRO PARA BALANÇA", FuncoesDados.UsarCLS.ConfigUsuarioCodigo, FuncoesDados.UsarCLS.ConfigGuidUsuario, 1, 1, 1, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            Dim Termina As String

            Termina = MsgBox("Copiar todo o cadastro para o arquivo PRODUTOS.TXT ?", vbYesNo + vbQuestion, FuncoesDados.UsarCLS.paf_nome)
            If Termina = vbNo Then
                Exit Sub
            End If
            Dim CodigoRF As String

            ' Yes puts "*" and No puts a single space at the start of every line, and the choice
            ' applies to the whole file.
            CodigoRF = MsgBox("Gerar o arquivo para RF ?", vbYesNo + vbQuestion, "URANO")
            If CodigoRF = vbNo Then
                CodigoRF = " "
            Else
                CodigoRF = "*"
            End If


            Cursor = Cursors.WaitCursor


            Using ConexaoSQL As New SqlConnection(FuncoesDados.UsarCLS.ConexaoDados)
                Dim MyCommand As New SqlCommand("Select * from Estoque " & _
                                                "Where [Não Exibir no Cardápio]=0 and " & _
                                                "setor<>'' and loja=@loja " & _
                                                "order by [código produto]", ConexaoSQL)
                MyCommand.Parameters.Add(New SqlParameter("@loja", FuncoesDados.UsarCLS.ConfigLoja))

                ConexaoSQL.Open()
                Dim MyReader As SqlClient.SqlDataReader

                Dim arquivo_dado As String = ""
                ' As in the other export, these fields are cleared at the start of each product, so a
                ' NULL column leaves a blank or zero value.
                Dim Codigo As String = ""
                Dim Descricao As String = ""
                Dim DadoReferencia As String = ""
                Dim DadoStringPreco As String = ""
                Dim DadoValidadeDesconto As String = ""
                Dim DadoSetor As String = ""
                Dim DadoUnidadeDefault As String = ""
                Dim DadoVariavel As String = ""
                Dim DadoPreco As String = ""
                Dim DadoReceita As String = ""


                MyReader = MyCommand.ExecuteReader()

                While MyReader.Read

                    If Not IsDBNull(MyReader("Código Produto")) Then
                        'CADASTRO PRODUTOS
                        Descricao = FuncoesDados.UsarCLS.Formata_Texto_Fixo("", 20, 1)
                        DadoSetor = FuncoesDados.UsarCLS.Formata_Texto_Fixo("", 25, 1)
                        DadoValidadeDesconto = FuncoesDados.UsarCLS.Formata_Texto_Fixo("", 5, 1)
                        DadoReceita = FuncoesDados.UsarCLS.Formata_Numero_Fixo(0, 2, 0)
                        DadoVariavel = FuncoesDados.UsarCLS.Formata_Numero_Fixo(0, 3, 0)
                        DadoPreco = CDbl(0).ToString("000000.00")
                        If Not IsDBNull(MyReader("Nome Produto")) Then
                            Descricao = FuncoesDados.UsarCLS.Formata_Texto_Fixo(Mid(MyReader("Nome Produto"), 1, 20), 20, 1)
                        End If
                        If Not IsDBNull(MyReader("Setor")) Then
                            DadoSetor = FuncoesDados.UsarCLS.Formata_Texto_Fixo(Mid(MyReader("Setor"), 1, 25), 25, 1)
                        End If
                        If Not IsDBNull(MyReader("Código Referência")) Then
                            DadoReferencia = FuncoesDados.UsarCLS.Formata_Texto_Fixo(Mid(MyReader("Código Referência"), 1, 50), 50, 1)
                        End If
                        If Not IsDBNull(MyReader("Validade2")) Then
                            DadoValidadeDesconto = FuncoesDados.UsarCLS.Formata_Texto_Fixo(Mid(MyReader("Validade2"), 1, 5), 5, 1)
                        End If

                        ' This is the same unit rule as the other export, written as digits: a U
                        ' or P prefix gives 6, exactly KG gives 1, and anything else or NULL gives
                        ' 6.
                        If Not IsDBNull(MyReader("Unidade")) Then
                            If Mid(MyReader("Unidade"), 1, 1) = "U" Or Mid(MyReader("Unidade"), 1, 1) = "P" Then
                                DadoUnidadeDefault = "6"
                            Else
                                If MyReader("Unidade") = "KG" Then
                                    DadoUnidadeDefault = "1"
                                Else
                                    DadoUnidadeDefault = "6"
                                End If
                            End If
                        Else
                            DadoUnidadeDefault = "6"
                        End If


                        If Not IsDBNull(MyReader("Receita")) Then
                            DadoReceita = FuncoesDados.UsarCLS.Formata_Numero_Fixo(MyReader("Receita"), 2, 0)
                        End If
                        If Not IsDBNull(MyReader("Validade1")) Then
                            DadoVariavel = FuncoesDados.UsarCLS.Formata_Numero_Fixo(MyReader("Validade1"), 3, 0)
                        End If
                        If Not IsDBNull(MyReader("Código Produto")) Then
                            Codigo = FuncoesDados.UsarCLS.Formata_Numero_Fixo(MyReader("Código Produto"), 4, 0)
                        End If
                        If Not IsDBNull(MyReader("Preço Venda")) Then
                            ' This price has six integer digits against five in CADTXT, so 12.5
                            ' formats as 000012.50, or as 000012,50, which loses its comma when
                            ' the line is built.
                            DadoPreco = CDbl(MyReader("Preço Venda")).ToString("000000.00")
                        End If

                        ' Same rule with a four-digit field, so 9999 is written and 10000 is skipped.
                        ' Each kept product gets one line of space-separated fields.
                        Dim id_baleado As Long = Util.Numero.c_double(MyReader("Código Produto"))
                        'CASO SEJA MENOR DO DEU ou igual grava a balança
                        If Len(CStr(id_baleado).Trim) <= 4 Then

                            'CADASTRO PARA A BALANÇA
                            ' The line is led by the RF marker, with single spaces between fields.
                            arquivo_dado = arquivo_dado + _
                                        CodigoRF + " " + _
                                        Codigo + " " + _
                                        DadoUnidadeDefault + " " + _
                                        Descricao + " " + _
                                        Replace(DadoPreco, ",", "") + " " + _
                                        DadoVariavel + " " + _
                                        DadoValidadeDesconto + " " + _
                                        DadoReceita + " " + _
                                        DadoSetor + FuncoesDados.UsarCLS.PulaLinhaImpressao


                        End If
                    End If
                End While
                ConexaoSQL.Close()

                Cursor = Cursors.Default

                ' Only one file is written here, so the single write decides which message is
                ' shown.
                If FuncoesDados.UsarCLS.Grava_Arquivo_Texto("C:\MS\MISTERCHEFNET\PRODUTOS.TXT", arquivo_dado) = False Then
                    MsgBox("Erro ao gravar o arquivo C:\MS\MISTERCHEFNET\PRODUTOS.TXT", 16, FuncoesDados.UsarCLS.paf_nome)
                Else
                    MsgBox("Arquivo C:\MS\MISTERCHEFNET\PRODUTOS.TXT gravado com sucesso.", 64, FuncoesDados.UsarCLS.paf_nome)
                End If
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try


    End Sub



    ''' <summary>
    ''' Loads the product on GridView2's focused row into the form through SelecionaRegistro with
    ''' False, leaving linha on that row. Any error is swallowed.
    ''' </summary>
    Private Sub Seleciona()
        Try
            linha = GridView2.FocusedRowHandle
            Dim dado_auxiliar As String = Me.GridView2.GetRowCellDisplayText(linha, "Código Produto")
            SelecionaRegistro(dado_auxiliar, False)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Delete on the auxiliary-stock grid starts the removal. Handled stays False, so the key is
    ''' not marked as consumed.
    ''' </summary>
    Private Sub GridView4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView4.KeyDown


        Try
            'Delete
            If e.KeyCode = Keys.Delete Then
                LimpaProdutoEstoqueAuxiliar()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when the stored procedure and the grid reload both succeed; every early
    ''' exit, refusal or error leaves False. RotinaErro is set first, so anything the catch reports
    ''' is tagged with this routine.
    ''' </summary>
    Private Function LimpaProdutoEstoqueAuxiliar() As Boolean
        LimpaProdutoEstoqueAuxiliar = False


        FuncoesDados.UsarCLS.RotinaErro = "LimpaProdutoEstoqueAuxiliar"
        Try
            ' An empty grid has no row to remove.
            If GridView4.DataRowCount = 0 Then
                Exit Function
            End If


            If FuncoesDados.UsarCLS.ChecaDireitoAcesso("DELETAR PRODUTO ESTOQUE AUXILIAR", FuncoesDados.UsarCLS.ConfigUsuarioCodigo, FuncoesDados.UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            ' Only a quantity of zero may be removed, so the user must first move or zero the
            ' stock. Display text that is not numeric makes CDbl throw, and the catch logs it.
            If CDbl(GridView4.GetRowCellDisplayText(GridView4.FocusedRowHandle, "Quantidade Estoque")) <> 0 Then
                MsgBox("Quantidade do produto maior que zero, não é possível remover do estoque auxiliar!" & Chr(13) & "Para isso transfira sua quantidade para o estoque central ou faça um inventário deixando sua quantidade igual a zero!", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If


            ' The prompt names the stock from the focused row's Nome Estoque, and answering No
            ' returns False with nothing changed.
            If MontaMsgBox("Remover produto do estoque auxiliar: " & Me.GridView4.GetRowCellDisplayText(Me.GridView4.FocusedRowHandle, "Nome Estoque") & "?", 4, FuncoesDados.UsarCLS.paf_nome) = vbNo Then
                Return False
            End If

            Dim COMANDO As String
            ' The command joins product code, stock code and store in that order, each passed
            ' through Formata_Numerico_Dados. The stock code is the display text of the focused
            ' row.
            COMANDO = "Execute Estoque_Auxiliar_Deleta_Produto "
            COMANDO = COMANDO & Formata_Numerico_Dados(txtCodigoProduto.Text)
            COMANDO = COMANDO & "," & Formata_Numerico_Dados(GridView4.GetRowCellDisplayText(Me.GridView4.FocusedRowHandle, "Código Estoque"))
            COMANDO = COMANDO & "," & Formata_Numerico_Dados(FuncoesDados.UsarCLS.ConfigLoja)

            If FuncoesDados.UsarCLS.InserirAtualizaRegistro(FuncoesDados.UsarCLS.ConexaoDados, COMANDO, FuncoesDados.UsarCLS.TemWEB) = False Then
                LimpaProdutoEstoqueAuxiliar = False
                Exit Function
            End If


            ' The reload of GradeEstoqueAux shows the removal. If only the reload fails, the
            ' procedure has already run but False is returned.
            If CarregaEstoqueAxuiliar(GradeEstoqueAux, txtCodigoProduto.Text, FuncoesDados.UsarCLS.ConfigLoja) = False Then
                LimpaProdutoEstoqueAuxiliar = False
                Exit Function
            End If

            LimpaProdutoEstoqueAuxiliar = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills Controle with the auxiliary stocks of Produto in Loja by running
    ''' Produtos_Carrega_Estoque_Auxiliar through CarregaGridTotalLocal. Returns True only when that
    ''' call succeeds; an exception is shown, logged and leaves False.
    ''' </summary>
    Private Function CarregaEstoqueAxuiliar(ByVal Controle As Object, ByVal Produto As String, ByVal Loja As String) As Boolean
        CarregaEstoqueAxuiliar = False
        FuncoesDados.UsarCLS.RotinaErro = "CarregaEstoqueAxuiliar"
        Try
            Dim Comando As String
            Comando = "Execute Produtos_Carrega_Estoque_Auxiliar "
            Comando = Comando & Formata_Numerico_Dados(Produto)
            Comando = Comando & "," & Formata_Numerico_Dados(Loja)

            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, Controle, Comando, FuncoesDados.UsarCLS.TemWEB) = False Then
                CarregaEstoqueAxuiliar = False
                Exit Function
            End If
            CarregaEstoqueAxuiliar = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    Private Sub PButtonTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PButtonTouch.Click
        Try

            ' The photo step runs only when ReadConfig returns "1" for Cadastros/Produtos.
            If ReadConfig("Cadastros", "Produtos", "1", FuncoesDados.UsarCLS.arqConfig) = "1" Then
                Dim Arquivo As String
                Dim NomeFoto As String

                ' The stored photo is named after the product code, so code 15 becomes 15.jpg in
                ' the imagens folder.
                NomeFoto = txtCodigoProduto.Text & ".jpg"


                Arquivo = ProcuraArquivo(NomeFoto, "C:\Ms\MisterChefNet", "jpeg files (*.jpg)|*.jpg")
                If Arquivo <> "" Then
                    ' Image.FromFile keeps its file locked until the image is disposed, so the
                    ' current picture is released before the old file is deleted and replaced.
                    If PButtonTouch.Image IsNot Nothing Then PButtonTouch.Image.Dispose()
                    PButtonTouch.Image = Nothing
                    If File.Exists("C:\Ms\MisterChefNet\imagens\" & NomeFoto) Then
                        Try
                            ' If the delete fails, the button is left without an image and the
                            ' copy is not attempted.
                            File.Delete("C:\Ms\MisterChefNet\imagens\" & NomeFoto)
                        Catch ex As Exception
                            MsgBox("Erro ao gravar imagem !" & Chr(13) & ex.Message.ToString, 64, FuncoesDados.UsarCLS.paf_nome)
                            Exit Sub
                        End Try
                    End If

                    FileCopy(Arquivo, "C:\Ms\MisterChefNet\Imagens\" & NomeFoto)
                    ' The copy is loaded, not the picked file, so the button shows the photo as it
                    ' is now stored.
                    PButtonTouch.Image = Image.FromFile("C:\Ms\Misterchefnet\Imagens\" & txtCodigoProduto.Text & ".jpg")
                    MontaMsgBox("Imagem gravada !", 1, FuncoesDados.UsarCLS.paf_nome)
                End If
            End If
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub ColorEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorEdit1.EditValueChanged
        Try

            ' ColorEdit1 sets the preview button's first gradient colour, ColorEdit2 the second
            ' and ColorEdit3 its text colour. IIf evaluates both branches, so when sender is not a
            ' ColorEdit the cast or the colour read throws, and the empty catch leaves the button
            ' unchanged.
            Dim ctl1 As DevExpress.XtraEditors.ColorEdit = CType(IIf(TypeOf (sender) Is DevExpress.XtraEditors.ColorEdit, CType(sender, DevExpress.XtraEditors.ColorEdit), Nothing), DevExpress.XtraEditors.ColorEdit)

            PButtonTouch.GradientColor1 = ctl1.Color
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ColorEdit2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorEdit2.EditValueChanged
        Try

            Dim ctl1 As DevExpress.XtraEditors.ColorEdit = CType(IIf(TypeOf (sender) Is DevExpress.XtraEditors.ColorEdit, CType(sender, DevExpress.XtraEditors.ColorEdit), Nothing), DevExpress.XtraEditors.ColorEdit)

            PButtonTouch.GradientColor2 = ctl1.Color
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ColorEdit3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorEdit3.EditValueChanged
        Try

            Dim ctl1 As DevExpress.XtraEditors.ColorEdit = CType(IIf(TypeOf (sender) Is DevExpress.XtraEditors.ColorEdit, CType(sender, DevExpress.XtraEditors.ColorEdit), Nothing), DevExpress.XtraEditors.ColorEdit)

            PButtonTouch.ForeColor = ctl1.Color
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuReajustePreco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuReajustePreco.Click
        Try

            ' TelaReajuste's result is ignored, and its own catch already reports its errors.
            TelaReajuste()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the price adjustment screen. With TemWEB set it returns False right after; otherwise
    ''' it refills the grid and reloads the focused product, so adjusted prices show on the form. It
    ''' returns True only when that local refresh completes.
    ''' </summary>
    Private Function TelaReajuste() As Boolean
        TelaReajuste = False
        FuncoesDados.UsarCLS.RotinaErro = "TelaReajuste"
        Try

            FuncoesDados.TelaReajustePrecoProduto(False, FuncoesDados.UsarCLS.TemWEB)

            If FuncoesDados.UsarCLS.TemWEB = True Then
                Exit Function
            End If


            If GradePreenche() = False Then
                Exit Function
            End If

            ' RowCount is checked so SelecionaRegistro is never called on an empty grid.
            If GridView2.RowCount <> 0 Then
                linha = GridView2.FocusedRowHandle
                SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(linha, "Código Produto"), False)
            End If


            TelaReajuste = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
