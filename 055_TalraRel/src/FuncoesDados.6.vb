' Loads an order's items from the database into a ListView and opens the dialogs used during a
' sale: the table or delivery map, grouping and password entry. Dialog results come back through
' shared state. TelaMapa and TelaAgrupamento read RetornoMesaMapa after the form closes, and
' TelaPassword reads UsarCLS.AcessoPermitido. ProdutoCarregaNumero calls the stored procedure once
' or twice. It fills the shared Funcao* fields column by column and hands each row to
' ProdutoListaADD, clearing the fields after every successful row. Three connection checks open
' and close a connection and, on failure, either attach the database files or end the process.
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports System.IO
Imports TalraRel.ComandosImpressoras

Partial Module FuncoesDados

    Public Function TelaMapa(ByVal OpTela As String) As Boolean
        TelaMapa = False
        Dim frm As FRM_Vendas_Mapa_Mesas
        Dim frme As FRM_Vendas_Entrega_Mapa
        ' Appends this routine's name to the shared error trail before any step can fail.
        UsarCLS.RotinaErro &= "_TelaMapa"
        Try
            ' A sale mode that matches none of these cases opens no form, but RetornoMesaMapa is
            ' still tested below.
            Select Case UsarCLS.FrmVenda
                Case "Cartão", "Cartão Touch"
                    If Not UsarCLS.Config_Cartao_Entrar_NoMapa_Sem_Perguntar Then
                        ' When entry without asking is off, a MontaMsgBox result of 7 leaves at
                        ' once with False and no map is shown.
                        If CDbl(MontaMsgBox("Entrar no Mapa?", 5, UsarCLS.paf_nome)) = 7 Then Return False
                    End If
                    frm = New FRM_Vendas_Mapa_Mesas
                    frm.ShowDialog()
                Case "Mesa", "Mesa Touch"
                    frm = New FRM_Vendas_Mapa_Mesas
                    frm.ShowDialog()
                Case "Entrega"
                    frme = New FRM_Vendas_Entrega_Mapa
                    frme.ShowDialog()
            End Select
            ' The result depends only on the shared RetornoMesaMapa after the dialog closes;
            ' nothing here clears it beforehand.
            If RetornoMesaMapa <> "" Then
                TelaMapa = True
            Else
                TelaMapa = False
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows the grouping form modally and returns True when RetornoMesaMapa is non-empty
    ''' afterwards, the same test TelaMapa uses.
    ''' </summary>
    Public Function TelaAgrupamento() As Boolean
        TelaAgrupamento = False
        Dim frm As FRM_Agrupamento
        UsarCLS.RotinaErro &= "_TelaAgrupamento"
        Try
            frm = New FRM_Agrupamento
            frm.ShowDialog()
            If RetornoMesaMapa <> "" Then
                TelaAgrupamento = True
            Else
                TelaAgrupamento = False
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows a password dialog, either the virtual keypad or FRM_Senha depending on configuration,
    ''' and returns True only when the dialog left UsarCLS.AcessoPermitido set. A denial, or a
    ''' second exception, leaves the loop and returns the default False. The loop body runs at most
    ''' twice.
    ''' </summary>
    Public Function TelaPassword(ByVal abertura As Boolean, ByVal tela As String, ByVal tipoAcesso As String, Optional ByVal fecha As Boolean = True) As Boolean
        Dim cont As Integer = 0
        While True
            Try
                Util.Formulario.evento()
                Dim frm As FRM_Senha
                ' Cleared before each showing so that a permission granted earlier cannot count
                ' for this prompt.
                UsarCLS.AcessoPermitido = False

                'Configuração para utilizar o Teclado Virtual ou o teclado comum.
                If UsarCLS.Config_Controle_Senha_Teclado_Virtual Then
                    Dim frmTecladoCodigo As New frmTecladoCodigo()
                    ' The keypad form takes abertura, tela and tipoAcesso but not fecha, which
                    ' only FRM_Senha receives.
                    frmTecladoCodigo.setAbertura(abertura)
                    frmTecladoCodigo.setTela(tela)
                    frmTecladoCodigo.setAcesso(tipoAcesso)
                    frmTecladoCodigo.ShowDialog()
                Else
                    frm = New FRM_Senha
                    frm.abertura = abertura
                    frm.tela = tela
                    frm.tipoAcesso = tipoAcesso
                    frm.fecha = fecha
                    frm.ShowDialog()
                End If


                If UsarCLS.AcessoPermitido Then
                    Return True
                Else
                    ' A denied or cancelled prompt is not repeated; only exceptions get a retry.
                    Exit While
                End If
            Catch ex As Exception
                ' The first exception retries the whole prompt once. A second one falls through to
                ' Exit While and yields False.
                If cont = 0 Then
                    cont += 1
                    Continue While
                End If
            End Try
            Exit While
        End While
    End Function

    ''' <summary>
    ''' Checks the local database by opening and closing a connection; on any failure it warns the
    ''' user and tries to attach the data and log files under UsarCLS.dtBaseMDB. If attaching fails,
    ''' End stops the whole application.
    ''' </summary>
    Public Function localConexao()
        Try
            Dim conexao As SqlConnection
            conexao = New SqlConnection(ConexaoSemTimeOutLocal)
            conexao.Open()
            conexao.Close()
        Catch ex As Exception
            MsgBox("O banco de dados MISTERCHEFNET será anexado agora. Não desligue o computador antes de terminar esta operação.", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            If UsarCLS.AtacharSQL(UsarCLS.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") = False Then
                MsgBox("Não foi possível anexar o banco de dados. Reinicie o Windows e tente novamente.", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End
            End If
        End Try
    End Function
    ''' <summary>
    ''' Opens and closes a connection to the server; any failure shows a message and ends the
    ''' application with End, so callers never get control back on error.
    ''' </summary>
    Public Function servidorConexao()
        Try
            Dim conexao As SqlConnection
            conexao = New SqlConnection(ConexaoSemTimeOut)
            conexao.Open()
            conexao.Close()
        Catch ex As Exception
            MsgBox("Servidor fora do ar !" & vbCr & "Este programa será encerrado.", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End
        End Try
    End Function
    ''' <summary>
    ''' Same check as localConexao for the photos database, with one extra step: before attaching,
    ''' it copies the data and log files from the backup folder when the data file is missing.
    ''' </summary>
    Public Function fotosConexao()
        Try
            Dim conexao As SqlConnection
            conexao = New SqlConnection(ConexaoSemTimeOutLocalFOTOS)
            conexao.Open()
            conexao.Close()
        Catch ex As Exception
            MsgBox("O banco de dados MISTERCHEFNETFOTOS será anexado agora. Não desligue o computador antes de terminar esta operação.", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            ' Only the data file's presence is tested; the log file is copied together with it,
            ' and only in that case.
            If System.IO.File.Exists("C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS.MDF") = False Then
                FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNETFOTOS.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS.MDF")
                FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNETFOTOS_log.LDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS_log.LDF")
            End If
            If UsarCLS.AtacharSQL("MISTERCHEFNETFOTOS", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS_log.LDF") = False Then
                MsgBox("Não foi possível anexar o banco de dados. Reinicie o Windows e tente novamente.", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End
            End If
        End Try
    End Function

    ''' <summary>
    ''' Resets the shared subtotal, service, discount, total and consumption-difference values to
    ''' the string "0".
    ''' </summary>
    Private Sub ZeraTotalFuncao()
        Try
            ArmazenaSubtotalFuncao = CStr(0)
            ArmazenaServicoFuncao = CStr(0)
            ArmazenaDescontoFuncao = CStr(0)
            ArmazenaTotalFuncao = CStr(0)
            ValorDiferencaConsumacao = CStr(0)
        Catch ex As Exception
        End Try
    End Sub



    ''' <summary>
    ''' Resets the shared per-row scratch fields. ProdutoCarregaNumero overwrites each field only
    ''' when its column is not null, so without this reset a null column would inherit the previous
    ''' row's value. NumeroContadorGlobal is not reset here.
    ''' </summary>
    Private Sub ProdutoClearModulo()
        Try
            FuncaoCodigo = ""
            FuncaoProduto = ""
            FuncaoQuantidade = ""
            FuncaoPreco = ""
            FuncaoDataHora = ""
            FuncaoFuncionario = ""
            FuncaoPromoto = ""
            FuncaoObservacao = ""
            ' 1 is the default image; a printed row switches it to 0 and not-closed rows use 2.
            FuncaoImgIndex = 1
            FuncaoBtTouch = ""
            FuncaoFracao = False
            FuncaoUnidade = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the ListView with an order's items. It first loads rows with the second procedure
    ''' argument 1, drawn in navy with their printed or unprinted image. It then adds a spacer and,
    ''' when asked, rows with argument 0 drawn in red with image 2. Returns False if a query, a row
    ''' insert or the spacer fails, leaving whatever was already added in the list.
    ''' </summary>
    Public Function ProdutoCarregaNumero(ByVal Controle As ListView, ByVal itemNumero As String, ByVal ExibeHora As Boolean, ByVal CarregaNaoEncerrado As Boolean) As Boolean
        ProdutoCarregaNumero = False
        Dim Cons As String
        Dim Tabela As DataSet
        Dim indices As Integer
        Dim contaloop As Integer
        Try
            ' Starts at "0" and is then set from each row's counter column; it is not cleared
            ' between rows, so a null counter repeats the previous row's value.
            NumeroContadorGlobal = CStr(0)
            ProdutoClearModulo()
            Controle.Items.Clear()
            Cons = "Execute MovimentaçãoSelecionaProdutoLista "
            Cons &= UsarCLS.C_numCampo(itemNumero, False)
            Cons &= "," & UsarCLS.C_numCampo(1, False)
            Cons &= "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
            contaloop = 0
            If UsarCLS.RetornaConsulta(Tabela, UsarCLS.ConexaoDados, Cons, False) = False Then Return False
            For indices = 0 To Tabela.Tables(0).Rows.Count - 1
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Código Produto")) = False Then FuncaoCodigo = CStr(Tabela.Tables(0).Rows(indices).Item("Código Produto"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Nome Produto")) = False Then FuncaoProduto = CStr(Tabela.Tables(0).Rows(indices).Item("Nome Produto"))
                ' Only the plain modes match: "Mesa" or "Cartão" compared in upper case with Ã
                ' replaced by A. "Mesa Touch" and "Cartão Touch" do not match.
                If UCase(UsarCLS.FrmVenda) = "MESA" Or Replace(UCase(UsarCLS.FrmVenda), "Ã", "A") = "CARTAO" Then
                    If UsarCLS.ComPAF Then
                        If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Mesa Antes Tranferencia")) = False Then
                            If CDbl2(CStr(Tabela.Tables(0).Rows(indices).Item("Mesa"))) <> CDbl2(CStr(Tabela.Tables(0).Rows(indices).Item("Mesa Antes Tranferencia"))) Then
                                ' Truncates the name to 23 characters and appends the lower-cased
                                ' mode and the original table. For example, mode "Mesa", table 8
                                ' and original table 3 give the first 23 characters plus " -
                                ' transf. da mesa 3".
                                FuncaoProduto = CStr(Mid(FuncaoProduto, 1, 23) + " - transf. da " & LCase(UsarCLS.TextoPrimeiraUPPER(Replace(UCase(UsarCLS.FrmVenda), "Ã", "A"))) & Space(1) & Tabela.Tables(0).Rows(indices).Item("Mesa Antes Tranferencia"))
                            End If
                        End If
                    End If
                End If
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Quantidade")) = False Then FuncaoQuantidade = CStr(Tabela.Tables(0).Rows(indices).Item("Quantidade"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Preço")) = False Then FuncaoPreco = CStr(Tabela.Tables(0).Rows(indices).Item("Preço"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Data/Hora")) = False Then FuncaoDataHora = CStr(Tabela.Tables(0).Rows(indices).Item("Data/Hora"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Contador Inteiros")) = False Then NumeroContadorGlobal = CStr(Tabela.Tables(0).Rows(indices).Item("Contador Inteiros"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Nome Funcionário")) = False Then FuncaoFuncionario = CStr(Tabela.Tables(0).Rows(indices).Item("Nome Funcionário"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Promotor")) = False Then FuncaoPromoto = CStr(Tabela.Tables(0).Rows(indices).Item("Promotor"))
                ' Builds the promoter column. Promoter P on terminal 3 gives "P/3", or "P/3/15"
                ' when delivery at the table is on and the comanda is 15. With no promoter it
                ' gives "3", or "3/15".
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Terminal")) = False Then
                    If FuncaoPromoto <> "" Then
                        FuncaoPromoto = FuncaoPromoto + ("/" & Tabela.Tables(0).Rows(indices).Item("Terminal"))
                        If (UsarCLS.Config_Cartao_Entregar_NaMesa And IsDBNull(Tabela.Tables(0).Rows(indices).Item("Comanda")) = False) Then FuncaoPromoto = FuncaoPromoto + ("/" & Tabela.Tables(0).Rows(indices).Item("Comanda"))
                    Else
                        FuncaoPromoto = CStr(Tabela.Tables(0).Rows(indices).Item("Terminal"))
                        If (UsarCLS.Config_Cartao_Entregar_NaMesa And IsDBNull(Tabela.Tables(0).Rows(indices).Item("Comanda")) = False) Then FuncaoPromoto = FuncaoPromoto + ("/" & Tabela.Tables(0).Rows(indices).Item("Comanda"))
                    End If
                End If
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Impresso")) = False Then
                    ' A printed item shows image 0 instead of the default 1.
                    If Tabela.Tables(0).Rows(indices).Item("Impresso") = True Then FuncaoImgIndex = 0
                End If
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Observação")) = False Then FuncaoObservacao = CStr(Tabela.Tables(0).Rows(indices).Item("Observação"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("1/3")) = False Then FuncaoFracao = CBool(Tabela.Tables(0).Rows(indices).Item("1/3"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Texto Botão Touch")) = False Then FuncaoBtTouch = CStr(Tabela.Tables(0).Rows(indices).Item("Texto Botão Touch"))
                If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Unidade")) = False Then FuncaoUnidade = CStr(Tabela.Tables(0).Rows(indices).Item("Unidade"))
                ' After a row is added, the scratch fields are cleared for the next row. A failed
                ' add stops the load with False.
                If ProdutoListaADD(Controle, FuncaoCodigo, FuncaoProduto, FuncaoQuantidade, FuncaoPreco, FuncaoFuncionario, NumeroContadorGlobal, FuncaoDataHora, FuncaoPromoto, FuncaoObservacao, FuncaoImgIndex, ExibeHora, 0, FuncaoBtTouch, FuncaoFracao, FuncaoUnidade) Then ProdutoClearModulo() Else Return False
            Next
            If UsarCLS.UsandoTouch Then
                ' In touch mode the spacer is added only when the first query returned rows;
                ' otherwise it is always added.
                If Tabela.Tables(0).Rows.Count <> 0 Then If Not EspacoListaADD(Controle, 10) Then Return False
            Else
                If Not EspacoListaADD(Controle, 10) Then Return False
            End If
            If CarregaNaoEncerrado Then
                ' The same DataSet variable is reused, so it is cleared before the second query.
                If Not UsarCLS.ZeraConsulta(Tabela) Then Return False
                Cons = "Execute MovimentaçãoSelecionaProdutoLista "
                Cons &= UsarCLS.C_numCampo(itemNumero, False)
                Cons &= "," & UsarCLS.C_numCampo(0, False) 'seleciona itens "É Encerrado = 0"
                Cons &= "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
                If UsarCLS.RetornaConsulta(Tabela, UsarCLS.ConexaoDados, Cons, False) = False Then Return False
                ' This second pass reads no transfer, terminal, comanda or printed columns, so
                ' those rows carry only the promoter column and always use image 2 with colour
                ' code 1.
                For indices = 0 To Tabela.Tables(0).Rows.Count - 1
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Código Produto")) = False Then FuncaoCodigo = CStr(Tabela.Tables(0).Rows(indices).Item("Código Produto"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Nome Produto")) = False Then FuncaoProduto = CStr(Tabela.Tables(0).Rows(indices).Item("Nome Produto"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Quantidade")) = False Then FuncaoQuantidade = CStr(Tabela.Tables(0).Rows(indices).Item("Quantidade"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Preço")) = False Then FuncaoPreco = CStr(Tabela.Tables(0).Rows(indices).Item("Preço"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Data/Hora")) = False Then FuncaoDataHora = CStr(Tabela.Tables(0).Rows(indices).Item("Data/Hora"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Contador Inteiros")) = False Then NumeroContadorGlobal = CStr(Tabela.Tables(0).Rows(indices).Item("Contador Inteiros"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Nome Funcionário")) = False Then FuncaoFuncionario = CStr(Tabela.Tables(0).Rows(indices).Item("Nome Funcionário"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Promotor")) = False Then FuncaoPromoto = CStr(Tabela.Tables(0).Rows(indices).Item("Promotor"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Observação")) = False Then FuncaoObservacao = CStr(Tabela.Tables(0).Rows(indices).Item("Observação"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("1/3")) = False Then FuncaoFracao = CBool(Tabela.Tables(0).Rows(indices).Item("1/3"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Texto Botão Touch")) = False Then FuncaoBtTouch = CStr(Tabela.Tables(0).Rows(indices).Item("Texto Botão Touch"))
                    If IsDBNull(Tabela.Tables(0).Rows(indices).Item("Unidade")) = False Then FuncaoUnidade = CStr(Tabela.Tables(0).Rows(indices).Item("Unidade"))
                    If ProdutoListaADD(Controle, FuncaoCodigo, FuncaoProduto, FuncaoQuantidade, FuncaoPreco, FuncaoFuncionario, NumeroContadorGlobal, FuncaoDataHora, FuncaoPromoto, FuncaoObservacao, 2, ExibeHora, 1, FuncaoBtTouch, FuncaoFracao, FuncaoUnidade) Then ProdutoClearModulo() Else Return False
                Next
            End If
            ' Clears the DataSet before reporting success. A failure here turns an otherwise
            ' complete load into False.
            If Not UsarCLS.ZeraConsulta(Tabela) Then Return False
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one order row to the control. In touch mode it delegates to TouchListaADD with the item
    ''' number passed twice. Otherwise it builds a ListViewItem whose text is the code, with
    ''' ImgIndex as its image and the remaining fields as subitems in a fixed order. Returns False
    ''' only when TouchListaADD fails or an exception occurs.
    ''' </summary>
    Public Function ProdutoListaADD(ByVal Controle As ListView, ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal Preco As String, _
                           ByVal Atendente As String, ByVal Item As String, ByVal DataHora As String, ByVal Promotor As String, _
                           ByVal Observacao As String, ByVal ImgIndex As Integer, ByVal ExibeDataHora As Boolean, ByVal Cor As Integer, ByVal TextoTouch As String, ByVal UmTerco As Boolean, ByVal Unidade As String) As Boolean
        ProdutoListaADD = False
        Try
            If UsarCLS.UsandoTouch Then
                If TouchListaADD(Controle, TextoTouch, Quantidade, Preco, Item, ImgIndex, Item, UmTerco, Codigo, Unidade, False, True) = False Then Return False
            Else
                Dim NovoPedido As New ListViewItem(Codigo, ImgIndex)
                NovoPedido.SubItems.Add(Produto)
                If Quantidade <> "" Then NovoPedido.SubItems.Add(UsarCLS.FormataQTDE(Quantidade))
                If Preco <> "" Then NovoPedido.SubItems.Add(FormataPreco(Preco))
                ' The line total is quantity times price before formatting, e.g. 2 × 12.50 =
                ' 25.00. It is always added, even when quantity or price was empty.
                NovoPedido.SubItems.Add(FormataPreco(CStr(CDbl2(Quantidade) * CDbl2(Preco))))
                NovoPedido.SubItems.Add(Atendente)
                NovoPedido.SubItems.Add(Item)
                ' An empty date still adds an empty subitem so that the following columns keep
                ' their positions. Otherwise the row shows date and time, or the time alone.
                If DataHora = "" Then
                    NovoPedido.SubItems.Add(DataHora)
                ElseIf ExibeDataHora = True Then
                    NovoPedido.SubItems.Add(CDate(DataHora).ToShortDateString & " " & CDate(DataHora).ToShortTimeString)
                Else
                    NovoPedido.SubItems.Add(CDate(DataHora).ToShortTimeString)
                End If
                NovoPedido.SubItems.Add(Promotor)
                NovoPedido.SubItems.Add(Observacao)
                NovoPedido.SubItems.Add(Unidade)
                ' Colour code 0 gives navy and any other value gives red; ProdutoCarregaNumero
                ' passes 1 for not-closed items.
                If Cor = 0 Then
                    NovoPedido.ForeColor = Color.Navy
                Else
                    NovoPedido.ForeColor = Color.Red
                End If
                Controle.Items.Add(NovoPedido)
                ' Scrolls so the row just appended, always the last one, is visible.
                Controle.EnsureVisible(Controle.Items.Count - 1)
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Module
