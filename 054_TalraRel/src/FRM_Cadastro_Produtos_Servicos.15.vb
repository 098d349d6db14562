' Exports the current store's product register from the Estoque table into fixed-layout text files
' under C:\MS\MISTERCHEFNET, with one file layout per export menu handler, and adds two small grid
' helpers. Each export handler runs in the same order: check the shared export access right, ask
' for confirmation, run one parameterized query, build every record into one string while reading,
' close the connection, and only then write the file and report the result. The handlers share no
' state with each other. They rely on Formata_Texto_Fixo, Formata_Numero_Fixo, Grava_Arquivo_Texto
' and ComCLS.PulaLinhaImpressao for field formatting, writing and record endings. Seleciona passes
' the product code of the focused GridView2 row to SelecionaRegistro, and the GridView4 key
' handler reacts to Delete.
Imports ClassesMisterChefNet.Configuracoes
Imports System.Math
Imports Util.FileIO
Imports System.Data.SqlClient
Imports Util.Numero
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Utilidades
Imports ClassesMisterChefNet.Configuracoes.Config
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils
Imports Xceed.Chart.Standard

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds TXITENS.TXT with one record per product whose code has at most six digits. Every
    ''' record has the same layout: a constant prefix, a unit flag, the code, the price digits, the
    ''' Validade1 value, the name, and fixed blocks of spaces.
    ''' </summary>
    Private Sub btnMenuToledo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuToledo.ItemClick

        ' The Finally below restores the cursor even when the query or the file write throws.
        Try
            ' All three export handlers check the same access right, "EXPORTAR CADASTRO PARA
            ' BALANÇA", and stop before touching the database when it is denied.
            If Not ComCLS.ChecaDireitoAcesso("EXPORTAR CADASTRO PARA BALANÇA", ConfigUsuarioCodigo, ConfigGuidUsuario, "1", "1", "1", "1") Then
                MsgBox("Acesso negado !", MsgBoxStyle.Critical, paf_nome)
                Exit Sub
            End If

            ' MsgBox returns a MsgBoxResult, and stored in a String it becomes its numeric text,
            ' so "7" is MsgBoxResult.No and cancels the export.
            Dim resp As String = MsgBox("Copiar todo o cadastro para o arquivo TXITENS.TXT ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, paf_nome)
            If resp = "7" Then Exit Sub

            Cursor = Cursors.WaitCursor

            Using conecta As New SqlConnection(ConexaoDados)
                ' Only rows for ConfigLoja that have a non-empty setor and [Não Exibir no
                ' Cardápio]=0 are read, ordered by product code, so the file lists products in
                ' code order.
                Dim comando As New SqlCommand("Select * from Estoque Where [Não Exibir no Cardápio]=0 and setor<>'' and loja=@loja order by [código produto]", conecta)
                comando.Parameters.AddWithValue("@loja", ConfigLoja)


                conecta.Open()
                Dim reader As SqlDataReader = comando.ExecuteReader()
                Dim cabecalho, dsc_produto, dsc_unidade As String
                Dim cod_produto, validade1, fator_conversao As String
                dsc_unidade = ""
                cod_produto = ""
                dsc_produto = ""
                fator_conversao = ""
                validade1 = ""
                Dim cod_referencia, dsc_setor As String
                cod_referencia = ""
                dsc_setor = ""
                Dim preco As String
                preco = ""
                Dim codigoeansemx As Long
                ' cabecalho collects the whole file in memory and is written in a single call
                ' after the reader is exhausted.
                cabecalho = ""

                ' The fields are declared outside the loop and reset at the start of each row, so a
                ' null column leaves a blank or zero value.
                While reader.Read

                    ' A row with a null product code produces no record and leaves the earlier
                    ' values untouched.
                    If Not IsDBNull(reader("Código Produto")) Then
                        dsc_produto = Formata_Texto_Fixo("", 25, 1)
                        dsc_setor = Formata_Texto_Fixo("", 25, 1)
                        cod_referencia = Formata_Texto_Fixo("", 50, 1)
                        validade1 = Formata_Texto_Fixo("", 5, 1)
                        fator_conversao = Formata_Numero_Fixo(0, 3, 0)
                        preco = CDbl(0).ToString("0000.00", System.Globalization.CultureInfo.InvariantCulture)
                        If Not IsDBNull(reader("Nome Produto")) Then
                            ' Mid keeps at most the first 25 characters, so a 30-character name is
                            ' cut to 25 before being placed in the 25-wide field.
                            dsc_produto = Formata_Texto_Fixo(Mid(reader("Nome Produto"), 1, 25), 25, 1)
                        End If
                        If Not IsDBNull(reader("Setor")) Then
                            dsc_setor = Formata_Texto_Fixo(Mid(reader("Setor"), 1, 25), 25, 1)
                        End If
                        If Not IsDBNull(reader("Código Referência")) Then
                            cod_referencia = Formata_Texto_Fixo(Mid(reader("Código Referência"), 1, 50), 50, 1)
                        End If

                        If Not IsDBNull(reader("Validade2")) Then
                            validade1 = Formata_Texto_Fixo(Mid(reader("Validade2"), 1, 5), 5, 1)
                        End If

                        If Not IsDBNull(reader("Unidade")) Then
                            ' A trimmed unit starting with "U" or "P" gives "1", only a unit
                            ' exactly equal to "KG" gives "0", and any other value or a null gives
                            ' "1". For example, "UN" maps to "1" and "KG" maps to "0".
                            If Mid(reader("Unidade").ToString.Trim, 1, 1) = "U" Or Mid(reader("Unidade").ToString.Trim, 1, 1) = "P" Then
                                dsc_unidade = "1"
                            ElseIf reader("Unidade").ToString.Trim = "KG" Then
                                dsc_unidade = "0"
                            Else
                                dsc_unidade = "1"
                            End If
                        Else
                            dsc_unidade = "1"
                        End If

                        If Not IsDBNull(reader("Validade1")) Then
                            ' Validade1 fills the three-digit fator_conversao field. When it is
                            ' null, the zero default set above stays in place.
                            fator_conversao = Formata_Numero_Fixo(reader("Validade1"), 3, 0)
                        End If

                        If Not IsDBNull(reader("Código Produto")) Then
                            ' The code is formatted six digits wide, which matches the six-digit
                            ' limit applied further down.
                            cod_produto = Formata_Numero_Fixo(reader("Código Produto"), 6, 0)
                        End If

                        If Not IsDBNull(reader("Preço Venda")) Then
                            ' In the invariant culture, 12.5 formats as "0012.50", and the Replace
                            ' below turns that into "001250" (six digits). Prices of 10000 or more
                            ' produce extra digits and widen the record.
                            preco = CDbl(reader("Preço Venda")).ToString("0000.00", System.Globalization.CultureInfo.InvariantCulture)
                        End If

                        ' The code is turned into a whole number so that its digit count can be
                        ' measured without decimals or padding.
                        codigoeansemx = Convert.ToInt64(c_double(reader("Código Produto")))
                        ' Codes with more than six digits are skipped. For example, 1234567 has
                        ' seven digits and writes nothing, while 123 passes.
                        If Len(CStr(codigoeansemx).Trim) <= 6 Then

                            ' The price contributes only its digits once the invariant-culture dot
                            ' is removed. After the name come one 25-space block, the 50-wide
                            ' reference and four further 50-space blocks.
                            cabecalho = cabecalho & "0102" & dsc_unidade & cod_produto & Replace(preco, ".", "") & fator_conversao & dsc_produto & Space(25) & cod_referencia & Space(50) & Space(50) & Space(50) & Space(50) & ComCLS.PulaLinhaImpressao


                        End If

                    End If

                End While
                ' The connection is closed before writing, so the file step does not hold the
                ' database open.
                conecta.Close()
                Cursor = Cursors.Default

                ' The file is written only after every row has been read. An exception raised
                ' earlier jumps to the Catch, and no file is written.
                If Not Grava_Arquivo_Texto("C:\MS\MISTERCHEFNET\TXITENS.TXT", cabecalho) = True Then
                    MsgBox("Erro ao gravar o arquivo C:\MS\MISTERCHEFNET\TXITENS.TXT", MsgBoxStyle.Critical, paf_nome)
                Else
                    MsgBox("Arquivo C:\MS\MISTERCHEFNET\TXITENS.TXT gravado com sucesso.", MsgBoxStyle.Information, paf_nome)
                End If
            End Using

        Catch ex As Exception
            ' Any failure is shown to the user as its exception message.
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Builds two files from the same query: CADTXT.txt with one product record per line, and
    ''' SETORTXT.txt with one sector-to-code record per product. Both use the same six-digit code
    ''' limit.
    ''' </summary>
    Private Sub btnMenuFilizola_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFilizola.ItemClick

        Try

            If Not ComCLS.ChecaDireitoAcesso("EXPORTAR CADASTRO PARA BALANÇA", ConfigUsuarioCodigo, ConfigGuidUsuario, "1", "1", "1", "1") Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, paf_nome)
                Exit Sub
            End If

            Dim resp As String = MsgBox("Copiar todo o cadastro para o arquivo CADTXT.TXT ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, paf_nome)
            ' As in the other handlers, "7" is MsgBoxResult.No and ends the export.
            If resp = "7" Then Exit Sub



            Cursor = Cursors.WaitCursor

            Using conecta As New SqlConnection(ConexaoDados)
                Dim comando As New SqlCommand("Select * from Estoque Where [Não Exibir no Cardápio]=0 and setor<>'' and loja=@loja order by [código produto]", conecta)
                comando.Parameters.AddWithValue("@loja", ConfigLoja)


                conecta.Open()
                Dim reader As SqlDataReader = comando.ExecuteReader()
                Dim cabecalho, dsc_produto, dsc_unidade As String
                Dim cod_produto, validade1, fator_conversao As String
                dsc_unidade = ""
                cod_produto = ""
                dsc_produto = ""
                fator_conversao = ""
                validade1 = ""
                Dim cod_referencia, dsc_setor As String
                cod_referencia = ""
                dsc_setor = ""
                Dim preco As String
                preco = ""
                Dim codigoeansemx As Long
                cabecalho = ""
                ' cabecalho2 collects the sector file, and it gains a line for each product line
                ' added to cabecalho.
                Dim cabecalho2 As String = ""

                While reader.Read

                    If Not IsDBNull(reader("Código Produto")) Then
                        ' The field widths differ from TXITENS.TXT: the name here is 22 wide and
                        ' the sector is 12 wide.
                        dsc_produto = Formata_Texto_Fixo("", 22, 1)
                        dsc_setor = Formata_Texto_Fixo("", 12, 1)
                        cod_referencia = Formata_Texto_Fixo("", 50, 1)
                        validade1 = Formata_Texto_Fixo("", 5, 1)
                        fator_conversao = Formata_Numero_Fixo(0, 3, 0)
                        ' The price uses five integer digits and the current culture's decimal
                        ' separator, because no culture is passed.
                        preco = CDbl(0).ToString("00000.00")
                        If Not IsDBNull(reader("Nome Produto")) Then
                            dsc_produto = Formata_Texto_Fixo(Mid(reader("Nome Produto"), 1, 22), 22, 1)
                        End If
                        If Not IsDBNull(reader("Setor")) Then
                            dsc_setor = Formata_Texto_Fixo(Mid(reader("Setor"), 1, 12), 12, 1)
                        End If
                        If Not IsDBNull(reader("Código Referência")) Then
                            cod_referencia = Formata_Texto_Fixo(Mid(reader("Código Referência"), 1, 50), 50, 1)
                        End If

                        If Not IsDBNull(reader("Validade2")) Then
                            validade1 = Formata_Texto_Fixo(Mid(reader("Validade2"), 1, 5), 5, 1)
                        End If

                        If Not IsDBNull(reader("Unidade")) Then
                            ' The unit becomes a letter: a first character "U" or "P" gives "U",
                            ' and a raw value equal to "KG" gives "P". The value is not trimmed
                            ' before these checks.
                            If Mid(reader("Unidade"), 1, 1) = "U" Or Mid(reader("Unidade"), 1, 1) = "P" Then
                                dsc_unidade = "U"  'unidade loja usa U para unidades; P para quilos
                            ElseIf reader("Unidade") = "KG" Then
                                dsc_unidade = "P" 'KG
                            Else
                                dsc_unidade = "U" 'UN
                            End If
                        Else
                            dsc_unidade = "U"
                        End If

                        If Not IsDBNull(reader("Validade1")) Then
                            fator_conversao = Formata_Numero_Fixo(reader("Validade1"), 3, 0)
                        End If

                        If Not IsDBNull(reader("Código Produto")) Then
                            cod_produto = Formata_Numero_Fixo(reader("Código Produto"), 6, 0)
                        End If

                        If Not IsDBNull(reader("Preço Venda")) Then
                            ' With a comma decimal separator, 12.5 formats as "00012,50", and the
                            ' Replace in the record turns it into "0001250" (seven digits).
                            preco = CDbl(reader("Preço Venda")).ToString("00000.00")
                        End If

                        codigoeansemx = Convert.ToInt64(c_double(reader("Código Produto")))

                        ' This is the same limit as TXITENS.TXT: only codes of up to six digits
                        ' are written.
                        If Len(CStr(codigoeansemx).Trim) <= 6 Then

                            ' Product record: code, unit letter, 22-wide name, price digits, then
                            ' the three-digit Validade1 value.
                            cabecalho = cabecalho & cod_produto & dsc_unidade & dsc_produto & Replace(preco, ",", "") & fator_conversao & ComCLS.PulaLinhaImpressao
                            ' Sector record: 12-wide sector, six-digit code and a constant "0000".
                            cabecalho2 = cabecalho2 & dsc_setor & cod_produto & "0000" & ComCLS.PulaLinhaImpressao

                        End If
                    End If

                End While
                conecta.Close()
                Cursor = Cursors.Default


                ' gravado tracks both writes. A failure on either file shows its own error, and
                ' the second file is still attempted after the first one fails.
                Dim gravado As Boolean = True
                If Not Grava_Arquivo_Texto("C:\MS\MISTERCHEFNET\CADTXT.txt", cabecalho) = True Then
                    MsgBox("Erro ao gravar o arquivo C:\MS\MISTERCHEFNET\CADTXT.txt", MsgBoxStyle.Critical, paf_nome)
                    gravado = False
                End If

                If Not Grava_Arquivo_Texto("C:\MS\MISTERCHEFNET\SETORTXT.txt", cabecalho2) = True Then
                    MsgBox("Erro ao gravar o arquivo C:\MS\MISTERCHEFNET\SETORTXT.txt", MsgBoxStyle.Critical, paf_nome)
                    gravado = False
                End If

                ' The success message appears only when both files were written.
                If gravado Then
                    MsgBox("Arquivos C:\MS\MISTERCHEFNET\CADTXT.TXT e C:\MS\MISTERCHEFNET\SETORES.TXT gravados com sucesso.", MsgBoxStyle.Information, paf_nome)
                End If
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Builds PRODUTOS.TXT with space-separated fields. Each line starts with a flag chosen by the
    ''' user, and only codes of at most four digits are written.
    ''' </summary>
    Private Sub btnMenuUrano_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuUrano.ItemClick

        Try

            If Not ComCLS.ChecaDireitoAcesso("EXPORTAR CADASTRO PARA BALANÇA", ConfigUsuarioCodigo, ConfigGuidUsuario, "1", "1", "1", "1") Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, paf_nome)
                Exit Sub
            End If

            Dim resp As String = MsgBox("Copiar todo o cadastro para o arquivo PRODUTOS.TXT ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, paf_nome)
            If resp = "7" Then Exit Sub

            ' Answering No sets the flag to a single space, and answering Yes sets it to "*". The
            ' flag becomes the first character of every record.
            Dim respRF As String = MsgBox("Gerar o arquivo para RF ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "URANO")
            If respRF = "7" Then
                respRF = " "
            Else
                respRF = "*"
            End If


            Cursor = Cursors.WaitCursor
            Using conecta As New SqlConnection(ConexaoDados)
                Dim comando As New SqlCommand("Select * from Estoque Where [Não Exibir no Cardápio]=0 and setor<>'' and loja=@loja order by [código produto]", conecta)
                comando.Parameters.AddWithValue("@loja", ConfigLoja)


                conecta.Open()
                Dim reader As SqlDataReader = comando.ExecuteReader()
                Dim cabecalho, dsc_produto, dsc_unidade As String
                Dim cod_produto, validade1, fator_conversao As String
                dsc_unidade = ""
                cod_produto = ""
                dsc_produto = ""
                fator_conversao = ""
                validade1 = ""
                Dim cod_referencia, dsc_setor As String
                cod_referencia = ""
                dsc_setor = ""
                Dim preco As String
                preco = ""
                Dim familia As String
                familia = ""
                Dim codigoeansemx As Long
                cabecalho = ""
                Dim cabecalho2 As String = ""

                While reader.Read

                    If Not IsDBNull(reader("Código Produto")) Then
                        dsc_produto = Formata_Texto_Fixo("", 20, 1)
                        dsc_setor = Formata_Texto_Fixo("", 25, 1)
                        cod_referencia = Formata_Texto_Fixo("", 50, 1)
                        validade1 = Formata_Texto_Fixo("", 5, 1)
                        ' familia defaults to "00"-style zero padding two wide and is replaced by
                        ' the Receita column when that column is present.
                        familia = Formata_Numero_Fixo(0, 2, 0)
                        fator_conversao = Formata_Numero_Fixo(0, 3, 0)
                        preco = CDbl(0).ToString("000000.00")
                        If Not IsDBNull(reader("Nome Produto")) Then
                            dsc_produto = Formata_Texto_Fixo(Mid(reader("Nome Produto"), 1, 20), 20, 1)
                        End If
                        If Not IsDBNull(reader("Setor")) Then
                            dsc_setor = Formata_Texto_Fixo(Mid(reader("Setor"), 1, 25), 25, 1)
                        End If
                        If Not IsDBNull(reader("Código Referência")) Then
                            cod_referencia = Formata_Texto_Fixo(Mid(reader("Código Referência"), 1, 50), 50, 1)
                        End If

                        If Not IsDBNull(reader("Validade2")) Then
                            validade1 = Formata_Texto_Fixo(Mid(reader("Validade2"), 1, 5), 5, 1)
                        End If

                        If Not IsDBNull(reader("Unidade")) Then
                            If Mid(reader("Unidade"), 1, 1) = "U" Or Mid(reader("Unidade"), 1, 1) = "P" Then
                                ' This export uses digit codes: "U" or "P" as the first character
                                ' gives "6", a raw value equal to "KG" gives "1", and anything
                                ' else or a null gives "6".
                                dsc_unidade = "6"  'unidade loja usa 6 para unidades; 1 para quilos
                            ElseIf reader("Unidade") = "KG" Then
                                dsc_unidade = "1" 'KG
                            Else
                                dsc_unidade = "6" 'UN
                            End If
                        Else
                            dsc_unidade = "6"
                        End If

                        If Not IsDBNull(reader("Receita")) Then
                            familia = Formata_Numero_Fixo(reader("Receita"), 2, 0)
                        End If

                        If Not IsDBNull(reader("Validade1")) Then
                            fator_conversao = Formata_Numero_Fixo(reader("Validade1"), 3, 0)
                        End If

                        If Not IsDBNull(reader("Código Produto")) Then
                            ' The code is formatted four digits wide here, not six as in the other
                            ' exports.
                            cod_produto = Formata_Numero_Fixo(reader("Código Produto"), 4, 0)
                        End If

                        If Not IsDBNull(reader("Preço Venda")) Then
                            ' The price uses six integer digits. With a comma separator, 12.5
                            ' becomes "000012,50", and the record keeps "00001250".
                            preco = CDbl(reader("Preço Venda")).ToString("000000.00")
                        End If

                        codigoeansemx = Convert.ToInt64(c_double(reader("Código Produto")))

                        ' Codes longer than four digits are skipped. For example, 12345 writes
                        ' nothing, while 9999 passes.
                        If Len(CStr(codigoeansemx).Trim) <= 4 Then
                            ' Space-separated fields, led by the RF flag chosen above.
                            cabecalho = cabecalho & respRF & " " & cod_produto & " " & dsc_unidade & " " & dsc_produto & " " & Replace(preco, ",", "") & " " & fator_conversao & " " & validade1 & " " & familia & " " & dsc_setor & ComCLS.PulaLinhaImpressao
                        End If
                    End If

                End While
                conecta.Close()

                Cursor = Cursors.Default

                ' The file is written once, after the loop, from the accumulated records.
                If Not Grava_Arquivo_Texto("C:\MS\MISTERCHEFNET\PRODUTOS.TXT", cabecalho) = True Then
                    MsgBox("Erro ao gravar o arquivo C:\MS\MISTERCHEFNET\PRODUTOS.TXT", MsgBoxStyle.Critical, paf_nome)
                Else
                    MsgBox("Arquivo C:\MS\MISTERCHEFNET\PRODUTOS.TXT gravado com sucesso.", MsgBoxStyle.Information, paf_nome)
                End If
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Reads the displayed product code of the focused GridView2 row and loads that record through
    ''' SelecionaRegistro, passing False as its second argument.
    ''' </summary>
    Private Sub Seleciona()

        Try

            ' The focused row handle is kept in linha, so other form code can see which row was
            ' used.
            linha = GridView2.FocusedRowHandle
            Dim sint As String = GridView2.GetRowCellDisplayText(CInt(linha), "Código Produto")
            ' The code is passed as display text, not as the underlying cell value.
            SelecionaRegistro(sint, False)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' On the Delete key, runs LimpaProdutoEstoqueAuxiliar. Other keys are ignored.
    ''' </summary>
    Private Sub GridView4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView4.KeyDown

        Try

            If e.KeyCode = Keys.Delete Then

                LimpaProdutoEstoqueAuxiliar()

                ' Leaving Handled False lets the key event continue to the control's normal
                ' processing after the auxiliary data is cleared.
                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub


End Class
