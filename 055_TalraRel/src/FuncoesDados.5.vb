' Utility routines for the desktop forms. AjusteProduto applies scheduled price and "Não Exibir no
' Cardápio" changes from [Estoque]. It logs each change through UsarCLS before updating the row,
' and shows FRM_pBar while it works. Other routines fill a ListView with grouped tables, validate
' numeric text, open the item picker and map button codes to MsgBox styles. They also check the
' login GUID against the network, swap the NFD/ECF logos and read ListView cells. Results pass
' between routines through the shared UsarCLS.Retorno1–7 fields, so a caller must read them right
' after the call that filled them.
Imports Util.Erro
Imports ClassesSelleRioNet
Imports System.Data.SqlClient
Imports Util.Data

Partial Module FuncoesDados

    Public Function PreencheComValorPadrao(ByVal Obj As Object, ByVal PreencherCom As String) As String

        ' Assigns RotinaErro, so the routine name replaces any earlier one instead of being
        ' appended as Verifica_NFD_ECF and LeLista do.
        UsarCLS.RotinaErro = "PreencheComValorPadrao"

        Try

            ' Obj is late-bound, so any control with a Text property works; a non-empty Text is
            ' left unchanged.
            If Obj.Text = "" Then Obj.Text = PreencherCom

        Catch erro As Exception

            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)

        End Try

    End Function

    Public Function AjusteProduto() As Boolean

        Dim tudook As Boolean = False
        Dim dta As String
        Dim X As Integer
        Dim ds As DataSet
        Dim MostrouBarra As Boolean = False

        ' Captured once so that every history insert from both passes carries the same timestamp.
        dta = Now

        Try

            X = 0
            ds = New DataSet

            ' Selects rows whose scheduled price date has arrived and that have a pending [Novo
            ' Preço]; ordering by store then product keeps the progress bar moving in a stable
            ' order.
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Atualizacao Preço] <= " & CrtData(Now) & " AND [Novo Preço] IS NOT NULL ORDER BY [Loja], [Código Produto]", UsarCLS.TemWEB)

            ' The progress form is shown only when there is work, and MostrouBarra tells the
            ' Finally block whether it must be closed.
            If ds.Tables(0).Rows.Count <> 0 Then

                MostrouBarra = True

                FRM_pBar.Text = "  Aguarde...ajustando preço"
                FRM_pBar.pBar.Position = 0
                FRM_pBar.GbProporcao.Text = " Produtos - Preço"

                Call FRM_pBar.Show()
                FrmEvento()

            End If

            For X = 0 To ds.Tables(0).Rows.Count - 1

                ' Rows missing product code or store are skipped, because both are needed to key
                ' the UPDATE below.
                If Not IsDBNull(ds.Tables(0).Rows(X).Item("Código Produto")) And Not IsDBNull(ds.Tables(0).Rows(X).Item("Loja")) Then

                    ' The history insert comes before the UPDATE so the old [Preço Venda] is still
                    ' available to record; a failed insert returns False and leaves the row
                    ' unchanged, but rows already processed stay updated.
                    If Not UsarCLS.AjustePrecoInsert(UsarCLS.ConexaoDados, dta, ds.Tables(0).Rows(X).Item("Código Produto"), ds.Tables(0).Rows(X).Item("Loja"), ds.Tables(0).Rows(X).Item("Preço Venda"), ds.Tables(0).Rows(X).Item("Novo Preço"), UsarCLS.TemWEB) Then

                        Return False

                    End If

                    ' Copies the new price into [Preço Venda] and clears both schedule columns, so
                    ' the row no longer matches the SELECT on a later run.
                    If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [Estoque] SET [Preço Venda] = [Novo Preço], [Atualizacao Preço] = NULL, [Novo Preço] = NULL WHERE [Código Produto] = " & CrtNumero(ds.Tables(0).Rows(X).Item("Código Produto")) & " AND [Loja] = " & CrtNumero(ds.Tables(0).Rows(X).Item("Loja")), UsarCLS.TemWEB) Then

                        Return False

                    End If

                    ' Percentage done after this row, e.g. 3 rows give 33.3, 66.7 and 100.
                    If ((X + 1) / ds.Tables(0).Rows.Count) * 100 <= 100 Then

                        FRM_pBar.pBar.Position = 100 * ((X + 1) / ds.Tables(0).Rows.Count)
                        FrmEvento()

                    End If

                End If

            Next

            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            ds = New DataSet

            ' Second pass: rows whose scheduled date for the menu-visibility flag has arrived,
            ' processed the same way as the price pass.
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Data Atualização Não Exibir no Cardápio] <= " & CrtData(Now) & " ORDER BY [Loja], [Código Produto]", UsarCLS.TemWEB)

            If ds.Tables(0).Rows.Count <> 0 Then

                MostrouBarra = True

                FRM_pBar.Text = "  Aguarde...ajustando Não Exibir no Cardápio"
                FRM_pBar.pBar.Position = 0
                FRM_pBar.GbProporcao.Text = " Produtos - Não Exibir no Cardápio"

                Call FRM_pBar.Show()
                FrmEvento()

            End If

            For X = 0 To ds.Tables(0).Rows.Count - 1

                If Not IsDBNull(ds.Tables(0).Rows(X).Item("Código Produto")) And Not IsDBNull(ds.Tables(0).Rows(X).Item("Loja")) Then

                    ' Logs the current flag and the scheduled value before the UPDATE overwrites
                    ' the flag.
                    If Not UsarCLS.AjusteNaoExibirnocardapioInsert(UsarCLS.ConexaoDados, dta, ds.Tables(0).Rows(X).Item("Código Produto"), ds.Tables(0).Rows(X).Item("Loja"), ds.Tables(0).Rows(X).Item("Não Exibir no Cardápio"), ds.Tables(0).Rows(X).Item("Atualização não Exibir no Cardápio"), UsarCLS.TemWEB) Then

                        Return False

                    End If

                    ' Copies the scheduled flag into [Não Exibir no Cardápio] and clears the
                    ' schedule date, so the row drops out of the selection.
                    If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [Estoque] SET [Não Exibir no Cardápio] = [Atualização não Exibir no Cardápio], [Data Atualização não Exibir no Cardápio] = NULL WHERE [Código Produto] = " & CrtNumero(ds.Tables(0).Rows(X).Item("Código Produto")) & " AND [Loja] = " & CrtNumero(ds.Tables(0).Rows(X).Item("Loja")), UsarCLS.TemWEB) Then

                        Return False

                    End If

                    If ((X + 1) / ds.Tables(0).Rows.Count) * 100 <= 100 Then

                        FRM_pBar.pBar.Position = 100 * ((X + 1) / ds.Tables(0).Rows.Count)
                        FrmEvento()

                    End If

                End If

            Next

            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            Return True

        Catch ex As Exception

            ' After the message the function ends with its default False; the Finally block still
            ' closes the progress form.
            MsgBox(ex.Message)

        Finally

            ' Hide then Close runs only if one of the passes showed the form.
            If MostrouBarra Then

                FRM_pBar.Hide()
                FRM_pBar.Close()

            End If

        End Try


    End Function

    ''' <summary>
    ''' With MesaAgrupada empty, every table grouped under MesaPrincipal is read from
    ''' Vendas_Seleciona_Mesa_Agrupada and added to Controle. With MesaAgrupada given, only that
    ''' table is added, with no query for the group.
    ''' </summary>
    Public Function SelecionaListaAgrupados_Agrupamento(ByVal Controle As System.Windows.Forms.ListView, ByVal MesaPrincipal As String, ByVal MesaAgrupada As String, ByVal IndiceImagem As Integer, ByVal ListaSimples As Boolean) As Boolean

        SelecionaListaAgrupados_Agrupamento = False
        Dim rs As SqlDataReader
        Dim c As SqlConnection
        Dim cm As SqlCommand
        Dim primeira As Boolean = True

        Try

            ' primeira = False makes the loop body run once and leave through Exit While; the
            ' reader and connection are never opened on this path.
            If MesaAgrupada <> "" Then
                primeira = False
                GoTo ProcessaMesa
            End If

            c = New SqlConnection(ConexaoFuncoesDados)
            cm = New SqlCommand("Execute Vendas_Seleciona_Mesa_Agrupada " & Formata_Numerico_Dados(MesaPrincipal), c)
            c.Open()
            rs = cm.ExecuteReader()

            While rs.Read()

                ' The first column of each reader row is the grouped table number.
                MesaAgrupada = rs(0)

ProcessaMesa:

                ' Consumption and customer data are fetched only for the detailed list; in simple
                ' mode the Retorno values passed on below are ignored by
                ' AdicionaListaAgrupados_Agrupamento.
                If Not ListaSimples Then

                    If Not UsarCLS.ProcuraCampos("Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Homem", "VIP", "", "", "", "", "", ConexaoFuncoesDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Formata_Numerico_Dados(MesaAgrupada), False) Then

                        Return False

                    End If

                End If

                ' Retorno1–5 hold the five fields requested above, in the same order; the last two
                ' are turned into Booleans for sex and VIP.
                If Not AdicionaListaAgrupados_Agrupamento(Controle, ListaSimples, MesaAgrupada, IndiceImagem, MesaPrincipal, UsarCLS.Retorno1, UsarCLS.Retorno2, UsarCLS.Retorno3, CBoolMister(UsarCLS.Retorno4), CBoolMister(UsarCLS.Retorno5)) Then

                    Return False

                End If

                If Not primeira Then

                    Exit While

                End If

            End While

            Return True

        Catch erro As Exception

            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)

        Finally

            ' Wrapped in its own Try because c is Nothing when the single-table path skipped
            ' opening a connection.
            Try

                c.Close()

            Catch erro As Exception

            End Try

        End Try

    End Function

    ''' <summary>
    ''' Builds one ListView row: grouped table and main table, plus, in the detailed list, a
    ''' minimum-consumption column, a sex column and a VIP mark column. It then scrolls to and
    ''' selects the new row.
    ''' </summary>
    Public Function AdicionaListaAgrupados_Agrupamento(ByVal Controle As System.Windows.Forms.ListView, ByVal ListaSimples As Boolean, ByVal MesaAgrupada As String, ByVal IndiceImagem As Integer, ByVal MesaPrincipal As String, ByVal ConsumoMinimoLista_H As String, ByVal ConsumoMinimoLista_M As String, ByVal ValorConsumidoLista As String, ByVal SexoLista As Boolean, ByVal VIPLista As Boolean) As Boolean

        AdicionaListaAgrupados_Agrupamento = False

        Try

            Dim Li As ListViewItem = New ListViewItem(MesaAgrupada, IndiceImagem)

            Li.SubItems.Add(MesaPrincipal)

            If Not ListaSimples Then

                ' SexoLista True means "Homem", so the men's minimum is shown; otherwise the
                ' women's minimum.
                If SexoLista Then

                    Li.SubItems.Add(FormataPreco(ConsumoMinimoLista_H))
                    Li.SubItems.Add("Homem")

                Else

                    Li.SubItems.Add(FormataPreco(ConsumoMinimoLista_M))
                    Li.SubItems.Add("Mulher")


                End If

                If VIPLista Then

                    ' A single space rather than an empty string keeps the column count the same
                    ' for every row.
                    Li.SubItems.Add("X")

                Else

                    Li.SubItems.Add(" ")

                End If

            End If

            Controle.Items.Add(Li)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items(Controle.Items.Count - 1).Selected = True

            Return True

        Catch erro As Exception

            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)

        End Try

    End Function

    ''' <summary>
    ''' Accepts text only if it is non-empty, no longer than Comprimento, numeric and positive (or
    ''' zero too when AceitaZero). For example, "0" with AceitaZero False gives False, and "1234"
    ''' with Comprimento 3 gives False.
    ''' </summary>
    Public Function ChecaTxtNumerico(ByVal texto As String, ByVal Comprimento As Integer, ByVal AceitaZero As Boolean) As Boolean

        Try

            If texto = "" Then

                Return False

            End If

            If texto.Length > Comprimento Then

                Return False

            End If

            If Not IsNumeric(texto) Then

                Return False

            Else

                If Not AceitaZero Then

                    If CDbl(texto) <= 0 Then

                        Return False

                    End If

                Else

                    If CDbl(texto) < 0 Then

                        Return False

                    End If

                End If

            End If

            Return True

        Catch erro As Exception

            ' Any conversion error, such as CDbl overflowing, counts as invalid input.
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Same checks as ChecaTxtNumerico, but length and sign failures also show a warning. Return
    ''' Nothing in a Boolean function yields False, so callers see False in every failing case;
    ''' non-numeric text fails with no message.
    ''' </summary>
    Public Function ChecaTxtNumerico2(ByVal Texto As String, ByVal Comprimento As Integer, ByVal AceitaZero As Boolean) As Boolean

        Try

            If Texto = "" Then

                Return False

            End If

            If Texto.Length > Comprimento Then

                MsgBox("Número de caracteres maior que o permitido !", 48, UsarCLS.paf_nome)

                Return Nothing

            End If

            If Not IsNumeric(Texto) Then

                Return False

            End If

            If Not AceitaZero Then

                If CDbl(Texto) <= 0 Then

                    MsgBox("Zero não é permitido !", 48, UsarCLS.paf_nome)
                    Return Nothing

                End If

            Else

                If CDbl(Texto) < 0 Then

                    MsgBox("Não são permitidos valores menores que zero !", 48, UsarCLS.paf_nome)
                    Return Nothing

                End If

            End If

            Return True

        Catch erro As Exception

            ' After the message the function returns its default False.
            MsgBox(erro.Message)

        End Try

    End Function

    ''' <summary>
    ''' Opens the item picker modally for TipoTela, optionally filtered. A choice is written to
    ''' Controle.Text and Retorno1–7. With no choice, Retorno1 is cleared and focus goes back to
    ''' Controle.
    ''' </summary>
    Public Function TelaEscolheItem(ByVal TipoTela As String, ByVal Controle As Object, Optional ByVal Filtro As String = "") As Boolean

        TelaEscolheItem = False

        Try

            Dim TelaChoose As New FRM_Lista_de_Itens_Cadastrados
            TelaChoose.TipoTela = TipoTela

            If Filtro <> "" Then TelaChoose.Filtro = Filtro

            TelaChoose.ShowDialog()

            If TelaChoose.TextoSelecionado = "" Then

                UsarCLS.Retorno1 = ""
                Controle.focus()

            ElseIf TelaChoose.TextoSelecionado <> "" Then

                Controle.Text = TelaChoose.TextoSelecionado
                UsarCLS.Retorno1 = TelaChoose.TextoSelecionado
                UsarCLS.Retorno2 = TelaChoose.TextoSelecionado2
                UsarCLS.Retorno3 = TelaChoose.TextoSelecionado3
                UsarCLS.Retorno4 = TelaChoose.TextoSelecionado4
                UsarCLS.Retorno5 = TelaChoose.TextoSelecionado5
                UsarCLS.Retorno6 = TelaChoose.TextoSelecionado6
                UsarCLS.Retorno7 = TelaChoose.TextoSelecionado7

            Else

                Return True

            End If


        Catch erro As Exception

            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)

        End Try

    End Function

    ''' <summary>
    ''' Maps the numeric Botao code to MsgBoxStyle flags: 1 information, 2 exclamation, 3 critical,
    ''' 4 Yes/No question, and 5 the same with No as default. 6 is Yes/No/Cancel question, 7
    ''' OK/Cancel exclamation, 8 Yes/No/Cancel with the second button default, and 9 with the third.
    ''' The MsgBoxResult comes back as its numeric text; any other code returns Nothing.
    ''' </summary>
    Public Function MontaMsgBox(ByVal Prompt As String, ByVal Botao As Integer, ByVal Titulo As String) As String

        Try

            ' Lets pending paint and input messages run before the modal box blocks the UI thread.
            System.Windows.Forms.Application.DoEvents()

            Select Case Botao

                Case 1
                    MontaMsgBox = MsgBox(Prompt, 64, Titulo)
                Case 2
                    MontaMsgBox = MsgBox(Prompt, 48, Titulo)
                Case 3
                    MontaMsgBox = MsgBox(Prompt, 16, Titulo)
                Case 4
                    MontaMsgBox = MsgBox(Prompt, 36, Titulo)
                Case 5
                    MontaMsgBox = MsgBox(Prompt, 292, Titulo)
                Case 6
                    MontaMsgBox = MsgBox(Prompt, 35, Titulo)
                Case 7
                    MontaMsgBox = MsgBox(Prompt, 49, Titulo)
                Case 8
                    MontaMsgBox = MsgBox(Prompt, 291, Titulo)
                Case 9
                    MontaMsgBox = MsgBox(Prompt, 547, Titulo)


            End Select

        Catch erro As Exception

            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)

        End Try

    End Function

    Public Function SelecionaIndexComboBox(ByVal Controle As Object, ByVal NomeCampo As String, ByVal Consulta As String) As String

        SelecionaIndexComboBox = ""

        UsarCLS.RotinaErro = "_SelecionaIndexComboBox"

        Try

            ' Returns the single field NomeCampo from Consulta through Retorno1, or "" when the
            ' lookup fails.
            If Not UsarCLS.ProcuraCampos1(NomeCampo, ConexaoFuncoesDados, Consulta, UsarCLS.TemWEB) Then

                SelecionaIndexComboBox = ""

            Else
                SelecionaIndexComboBox = UsarCLS.Retorno1

            End If

        Catch erro As Exception

            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)

        End Try


    End Function

    ''' <summary>
    ''' Confirms that this terminal still owns its session. The GUID stored for the terminal and
    ''' store is compared with this client's GUID, and under a Terminal Server licence the
    ''' terminal-server row is compared too. Any mismatch shows a message and ends the application.
    ''' </summary>
    Public Function acessoControle(ByVal operador As String, ByVal guid As String, ByVal tsGuid As String) As Boolean

        Try

            acessoControle = False

            ' CampoOptional reads the Terminal and GUID columns into Retorno1 and Retorno2; a
            ' missing row means another login took over.
            If Not UsarCLS.CampoOptional(Util.Banco.redeServer, "Execute ControleAcessoSelect 0," & Util.Numero.banco(UsarCLS.TerminalNumero, False) & "," & Util.Numero.banco(UsarCLS.ConfigUsuarioLoja, False) & "," & Util.Booleano.banco(getPed), False, False, "Terminal", "GUID", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then

                acessoControle = False
                MsgBox("Outro operador entrou com seu login na rede, você será desconectado !", 48, UsarCLS.paf_nome)
                End
                Exit Function

            End If

            ' Compared case-insensitively, so GUID strings differing only in letter case still
            ' match.
            If UCase(UsarCLS.ConfigGuidUsuario) <> UCase(UsarCLS.Retorno2) Then

                MsgBox("Outro terminal entrou com mesmo número na rede, você será desconectado !", 48, UsarCLS.paf_nome)
                acessoControle = False
                End
                Exit Function

            End If

            ' A non-zero licence value is treated as True and enables the extra per-session check.
            If Util.Numero.c_double(Licenca_TerminalServer) Then

                Dim CampoGuid As String = ""

                ' The pedido client and the main client keep separate GUID columns in [terminal
                ' server].
                If getPed Then
                    CampoGuid = "guid_ped"
                Else
                    CampoGuid = "guid"
                End If

                If Not UsarCLS.CampoOptional(Util.Banco.redeLocal, "select * from [terminal server] where [terminal] = " & Util.Numero.banco(NumeroPcExp, False), False, False, "terminal", CampoGuid, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then

                    acessoControle = False
                    MsgBox("Outro operador entrou com seu login na rede, você será desconectado !", 48, UsarCLS.paf_nome)
                    End
                    Exit Function

                End If

                If UCase(tsGuid) <> UCase(UsarCLS.Retorno2) Then

                    MsgBox("Outro terminal entrou com mesmo número na rede, você será desconectado !", 48, UsarCLS.paf_nome)
                    acessoControle = False
                    End
                    Exit Function

                End If

            End If

            acessoControle = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Sets the fiscal menu and logo visibility. With MudaNFD False and ECF set, a configured ECF
    ''' shows the ECF logo and fiscal menu. An unconfigured one asks the user and returns False
    ''' whatever the answer. Otherwise NFD shows the NFD logo.
    ''' </summary>
    Public Function Verifica_NFD_ECF(ByVal NFD As Boolean, ByVal ECF As Boolean, ByVal LogoNFD As Object, ByVal LogoECF As Object, ByVal MenuFiscal As Object, ByVal MudaNFD As Boolean) As Boolean

        Verifica_NFD_ECF = False

        UsarCLS.RotinaErro &= "_Verifica_NFD_ECF"

        Try

            If Not MudaNFD AndAlso ECF Then

                If UsarCLS.Config_Perifericos_Modelo_ECF = "" Then

                    ' MontaMsgBox code 4 is a Yes/No box and both answers leave through Exit
                    ' Function, so the result stays False.
                    If CDbl(MontaMsgBox("ECF não configurado, deseja abrir o aplicativo de configuração?", 4, UsarCLS.paf_nome)) = 1 Then

                        Exit Function

                    Else

                        Exit Function

                    End If

                Else

                    MenuFiscal.Visible = True
                    MenuFiscal.Enabled = True
                    LogoNFD.Visible = False
                    LogoECF.Visible = True

                End If

            ElseIf NFD Then

                LogoNFD.Visible = True
                LogoECF.Visible = False

            End If

            Return True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    Public Function LeLista(ByVal Lista As Object, ByVal linha As Integer, ByVal coluna As Integer) As String

        LeLista = ""

        Dim ListaLinha As ListViewItem

        UsarCLS.RotinaErro &= "_LeLista"

        Try

            ' Lista is late-bound and its ListItems collection is 1-based, so linha is taken as
            ' 0-based; coluna indexes SubItems directly, where 0 is the item text.
            ListaLinha = Lista.ListItems(linha + 1)
            LeLista = ListaLinha.SubItems(coluna).Text

        Catch erro As Exception

            ' A bad row or column index yields "" after the error is shown and logged.
            LeLista = ""

            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)

        End Try

    End Function

End Module
