' Shared helpers for the sales screens of a point-of-sale client. They cover menu and control
' tweaks, ListView row access, product and quantity changes on an open order, session and
' cash-register checks, window lookup, and releasing a locked table or card. FuncaoMudaProduto and
' FuncaoMudaQuantidade both work on the selected ListView row through GetLstIndex, GetLstTexto and
' GetLstImage, and refuse the change when the row is invalid or cancelled. After a password prompt
' they read the new value from VariavelInputPadrao once the input dialog returns. Database lookups
' are read back through the positional ComCLS.Retorno fields right after each ProcuraCampo call,
' so no other query may run between the call and those reads.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Module FuncoesDados


    ''' <summary>
    ''' When True, FuncaoMudaQuantidade refuses rows in "Entrega" mode whose image index is not 2.
    ''' </summary>
    Public Licenca_Terminal_Lancamento As Boolean

    ''' <summary>
    ''' Passed as the third argument to acessoControle in usuarioConectado.
    ''' </summary>
    Public ConfigPcExpGUID As String

    ''' <summary>
    ''' Shared input buffer: after TelaInputDados or TelaTecladoInputPadrao returns, callers here
    ''' read it as the code, quantity or number just typed.
    ''' </summary>
    Public VariavelInputPadrao As String


    ''' <summary>
    ''' Extension on a bar button that enables it, makes it always visible and binds it to Atalho.
    ''' The old shortcut is cleared before the new BarShortcut is assigned; any error is swallowed,
    ''' so the button may be left partly updated.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub DesbloqueiaMenu(ByRef Botao As DevExpress.XtraBars.BarButtonItem, ByVal Atalho As System.Windows.Forms.Shortcut)

        Try
            Botao.Enabled = True
            Botao.ItemShortcut = Nothing
            Botao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Atalho)
            Botao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Shows the names dialog modally in the mode FrmNome, then returns True only if it left a
    ''' non-empty value. In "ListaPendentes" mode that value is ComCLS.CupomTelaBalcao; in every
    ''' other mode it is ComCLS.NomeTelaBalcao. On an exception the message is shown and the result
    ''' stays False.
    ''' </summary>
    Public Function TelaNomePendente(ByVal FrmNome As String) As Boolean

        TelaNomePendente = False
        Try
            Dim f As New FRM_Vendas_Balcao_Nomes
            f.TpTela = FrmNome
            f.ShowDialog()
            If FrmNome = "ListaPendentes" Then
                If ComCLS.CupomTelaBalcao = "" Then
                    TelaNomePendente = False
                Else
                    TelaNomePendente = True
                End If
            Else
                If ComCLS.NomeTelaBalcao = "" Then
                    TelaNomePendente = False
                Else
                    TelaNomePendente = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function



    ''' <summary>
    ''' Runs the stored procedure on the local connection and returns the first column of the first
    ''' row as Int32, for example 3 pending orders. Returns 0 when the result has no rows.
    ''' </summary>
    Public Function VerificarPedidosPendentesToPay() As Integer
        ' integração toPay
        Dim sqlToPay As Object
        Dim totalPedidosPendentes As DataTable

        sqlToPay = "exec Balcao_Pendente_ToPay"

        totalPedidosPendentes = ComCLS.GetDataTable(Config.ConexaoDadosLocal, sqlToPay, True)

        If totalPedidosPendentes.Rows.Count > 0 Then
            Return Convert.ToInt32(totalPedidosPendentes.Rows(0)(0))
        End If

        Return 0
    End Function

    ''' <summary>
    ''' This and the Muda helpers below are late-bound on Object, so any control with the property
    ''' works. A control without it raises an error that is silently swallowed.
    ''' </summary>
    Public Sub Muda_Texto(ByVal Controle As Object, ByVal Texto As String)

        Try
            Controle.Text = Texto

        Catch ex As Exception


        End Try

    End Sub


    Public Sub MudaLocal(ByVal Controle As Object, ByVal x As Integer, ByVal y As Integer)

        Try
            Controle.Location = New System.Drawing.Point(x, y)
        Catch ex As Exception


        End Try

    End Sub
    Public Sub MudaTamanho(ByVal Controle As Object, ByVal w As Integer, ByVal h As Integer)

        Try
            Controle.Size = New System.Drawing.Size(w, h)

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Esconde is the inverse of Visible: True hides the control.
    ''' </summary>
    Public Sub MudaVisibilidade(ByVal Controle As Object, ByVal Esconde As Boolean)

        Try
            If Esconde Then
                Controle.Visible = False
            Else
                Controle.Visible = True
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Always Arial bold in points, with character set 0; only the size varies.
    ''' </summary>
    Public Sub MudaFonte(ByVal Controle As Object, ByVal Tamanho As Single)

        Try
            Controle.Font = New Drawing.Font("Arial", Tamanho, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the index of the first selected item, or -1 when items exist but none is selected.
    ''' With an empty list the loop never runs and the Integer default 0 comes back, which is why
    ''' callers check Items.Count first.
    ''' </summary>
    Public Function GetLstIndex(ByVal Controle As System.Windows.Forms.ListView) As Integer

        Dim i As Integer
        Try
            For i = 0 To Controle.Items.Count - 1

                If Controle.Items(i).Selected = False Then
                    GetLstIndex = -1

                Else
                    GetLstIndex = i
                    Exit Function
                End If

            Next i

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Coluna -1 reads the item's own Text; 0 and above read that SubItem. A bad index or column
    ''' throws inside the Try, and the result stays Nothing, which later fails IsNumeric checks in
    ''' the callers.
    ''' </summary>
    Public Function GetLstTexto(ByVal Controle As System.Windows.Forms.ListView, ByVal Index As Integer, Optional ByVal Coluna As Integer = 0) As String
        GetLstTexto = Nothing
        Try
            If Coluna = -1 Then
                GetLstTexto = Controle.Items(Index).Text.ToString
            Else
                GetLstTexto = Controle.Items(Index).SubItems(Coluna).Text.ToString
            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns the item's ImageIndex, which the callers treat as a status: 2 is accepted as not
    ''' finished and 3 as cancelled. A negative index, or an error after its message, returns the
    ''' default 0.
    ''' </summary>
    Public Function GetLstImage(ByVal Controle As System.Windows.Forms.ListView, ByVal Index As Integer) As Integer

        Try
            If Index >= 0 Then
                GetLstImage = Controle.Items(Index).ImageIndex
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Replaces the product code on the selected order row, both in the database and in the
    ''' ListView. Column usage: item text is the product code, 2 the quantity, 6 a row identifier
    ''' shared by split rows. Every early exit leaves the result False.
    ''' </summary>
    Public Function FuncaoMudaProduto(ByVal Controle As System.Windows.Forms.ListView, ByVal arzMesa As String) As Boolean

        Dim ProdX As String
        Dim ProdNomeNew, ProdNumNew As String
        Dim ProdLocalImp, ProdServ, ProdConsumo As String
        Dim ProdImposto, ProdTributo As String
        Dim ProdPontosItens, ProdCreditosItens, ProdPrecoNew As String
        FuncaoMudaProduto = False


        Try
            'Se não tiver produto na lista então sai fora
            If Controle.Items.Count = 0 Then

                FuncaoMudaProduto = False
                Exit Function

            End If

            Dim Index As Integer

            ' Index is -1 when nothing is selected; the guard below stops before any column is
            ' read.
            Index = GetLstIndex(Controle)

            If Index < 0 Then

                FuncaoMudaProduto = False
                Exit Function

            End If

            ProdNumNew = GetLstTexto(Controle, Index, -1)
            ProdX = GetLstTexto(Controle, Index, 2)

            Dim Wproduto As String

            Wproduto = GetLstTexto(Controle, Index, 6)

            ' Both the code and the column-6 identifier must be numeric; blank or header-like rows
            ' stop here.
            If Not IsNumeric(ProdNumNew) Or Not (IsNumeric(Wproduto)) Then

                FuncaoMudaProduto = False
                Exit Function

            End If

            If ComCLS.UsandoECF Then
                MsgBox("Esta função não está disponível com o uso do ECF !", vbExclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If ComCLS.FrmVenda = "Balcão" Then

                ' Cancelled rows are blocked only in "Balcão" mode; the image-2 check that follows
                ' applies in all modes.
                If GetLstImage(Controle, Index) = 3 Then

                    MsgBox("Este produto está cancelado !", vbExclamation, Configuracoes.Config.paf_nome)
                    Exit Function

                End If

            End If

            If Not GetLstImage(Controle, Index) = 2 Then

                MsgBox("Função disponível apenas para produtos não finalizados !", vbExclamation, Configuracoes.Config.paf_nome)
                Exit Function

            End If

            ' A row is treated as split when a neighbour has the same column-6 identifier.
            ' Identifiers 15, 15 in rows 0 and 1 block both rows, while 15, 16 pass. The first and
            ' last rows compare only with their single neighbour, so Index ± 1 never leaves the
            ' list.
            If Controle.Items.Count > 1 Then

                If Index = 0 Then

                    If GetLstTexto(Controle, Index + 1, 6) = Wproduto Then

                        MsgBox("Função não disponível para produtos fracionados !", vbExclamation, Configuracoes.Config.paf_nome)
                        Exit Function

                    End If

                ElseIf Index = Controle.Items.Count - 1 Then

                    If GetLstTexto(Controle, Index - 1, 6) = Wproduto Then

                        MsgBox("Função não disponível para produtos fracionados !", vbExclamation, Configuracoes.Config.paf_nome)
                        Exit Function

                    End If

                ElseIf GetLstTexto(Controle, Index - 1, 6) = Wproduto Or GetLstTexto(Controle, Index + 1, 6) = Wproduto Then

                    MsgBox("Função não disponível para produtos fracionados !", vbExclamation, Configuracoes.Config.paf_nome)
                    Exit Function

                End If

            End If

            If Not TelaPassword(False, "TROCA PRODUTO PEDIDO", "Visualizar", True) Then
                FuncaoMudaProduto = False
                Exit Function
            End If

            ' Loops until a different, registered code is entered. Cancelling the input or a
            ' failed lookup exits the whole function. An equal code or an empty product name shows
            ' a message and asks again.
            Do ' realiza o do loop pelo lado do produto

                If Not TelaInputDados("Produto", False, "") Then

                    FuncaoMudaProduto = False
                    Exit Function

                End If

                ' Compared numerically, so "007" and "7" count as the same code.
                If CDbl2(VariavelInputPadrao) = CDbl2(ProdNumNew) Then

                    MsgBox("O novo código não pode ser igual ao código anterior !", vbExclamation, Configuracoes.Config.paf_nome)

                Else

                    If Not ComCLS.ProcuraCampoBD15("Nome Produto", "Local Impressão", "Cobrar Serviço", "Cobrar Consumação", "Imposto", _
                                            "Pontos", "Tributo", "Créditos", "Preço Venda", "", "", "", "", _
                                            "", "", Config.ConexaoDados, "Execute EstoqueSelectProduto " & Formata_Numerico_Dados(VariavelInputPadrao) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), False, True) Then

                        FuncaoMudaProduto = False
                        Exit Function

                    End If

                    If Not SeVazio(ComCLS.Retorno1) Then
                        Exit Do
                    Else
                        MsgBox("Produto não cadastrado !", vbExclamation, Configuracoes.Config.paf_nome)
                    End If

                End If


            Loop 'realiza o do loop pelo lado do produto

            ' Retorno1 to Retorno9 follow the order of the field names passed to ProcuraCampoBD15.
            ProdNomeNew = ComCLS.Retorno1
            ProdLocalImp = ComCLS.Retorno2
            ProdServ = ComCLS.Retorno3
            ProdConsumo = ComCLS.Retorno4

            ProdImposto = ComCLS.Retorno5
            ' Points and credits are per-unit values scaled by the row quantity, e.g. 2 points ×
            ' quantity 3 = 6, stored as text.
            ProdPontosItens = CDbl2(ComCLS.Retorno6) * CDbl2(ProdX)

            ProdTributo = ComCLS.Retorno7
            ProdCreditosItens = CDbl2(ComCLS.Retorno8) * CDbl2(ProdX)
            ProdPrecoNew = ComCLS.Retorno9

            If Not ComCLS.AlteraProdutoMovimentacao(Config.ConexaoDados, arzMesa, VariavelInputPadrao, ProdNumNew, Wproduto _
                                                    , Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ProdNomeNew, ProdLocalImp, ProdServ, ProdConsumo _
                                                    , ProdImposto, ProdPontosItens, ProdTributo, ProdCreditosItens, ProdPrecoNew) Then

                FuncaoMudaProduto = False
                Exit Function

            End If

            ' The row is updated only after the database change succeeds. Its total is quantity ×
            ' new unit price, e.g. 3 × 4.50 = 13.50.
            Controle.Items(Index).Text = VariavelInputPadrao
            Controle.Items(Index).SubItems(1).Text = ProdNomeNew
            Controle.Items(Index).SubItems(2).Text = ClasseFuncoesGerais.FormataQTDE(ProdX)
            Controle.Items(Index).SubItems(3).Text = FormataPreco(ProdPrecoNew)
            Controle.Items(Index).SubItems(4).Text = FormataPreco(CDbl2(ProdX) * CDbl2(ProdPrecoNew))

            FuncaoMudaProduto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Changes the quantity of the selected order row. If the quantity goes down, the removed units
    ''' are recorded as a cancellation first. The row is then updated in the database and the
    ''' ListView is refreshed.
    ''' </summary>
    Public Function FuncaoMudaQuantidade(ByVal Controle As System.Windows.Forms.ListView, ByVal Mesa As String, ByVal ConfiguracaoHappy As Boolean, ByVal guidVendaGravar As String) As Boolean

        FuncaoMudaQuantidade = False


        Try

            If Controle.Items.Count = 0 Then

                FuncaoMudaQuantidade = False

                Exit Function

            End If

            Dim Index As Integer
            Dim ProdNum, ProdX, ProdPreco As String
            Dim ProdPontosItens, ProdTotalItem As String
            Dim ProdCreditosItens As String
            Dim DataHoje, sql As String
            Dim Prod As String
            Dim Garcom As Integer
            Dim CobrarServico As Boolean

            ' Unlike FuncaoMudaProduto there is no Index < 0 guard. With no selection, GetLstTexto
            ' returns Nothing, and the IsNumeric check below ends the call.
            Index = GetLstIndex(Controle)
            ProdNum = GetLstTexto(Controle, Index, -1)

            ProdX = GetLstTexto(Controle, Index, 2)
            ProdPreco = GetLstTexto(Controle, Index, 3)

            Prod = GetLstTexto(Controle, Index, 6)

            If Not IsNumeric(ProdNum) Or Not (IsNumeric(Prod)) Then
                FuncaoMudaQuantidade = False
                Exit Function
            End If

            If ComCLS.UsandoECF Then
                MontaMsgBox("Esta função não está disponível com o uso do ECF !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If ComCLS.FrmVenda = "Balcão" Then

                If GetLstImage(Controle, Index) = 3 Then
                    MontaMsgBox("Este produto está cancelado !", 2, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

            End If

            If Licenca_Terminal_Lancamento = True And GetLstImage(Controle, Index) <> 2 And ComCLS.FrmVenda = "Entrega" Then
                MontaMsgBox("Esta licença não permite esse tipo de operação !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Controle.Items.Count > 1 Then

                If Index = 0 Then

                    If GetLstTexto(Controle, Index + 1, 6) = Prod Then

                        MontaMsgBox("Função não disponível para produtos fracionados !", 2, Configuracoes.Config.paf_nome)
                        Exit Function

                    End If

                ElseIf Index = Controle.Items.Count - 1 Then

                    If GetLstTexto(Controle, Index - 1, 6) = Prod Then

                        MontaMsgBox("Função não disponível para produtos fracionados !", 2, Configuracoes.Config.paf_nome)
                        Exit Function

                    End If

                ElseIf GetLstTexto(Controle, Index - 1, 6) = Prod Or GetLstTexto(Controle, Index + 1, 6) = Prod Then

                    MontaMsgBox("Função não disponível para produtos fracionados!", 2, Configuracoes.Config.paf_nome)
                    Exit Function

                End If

            End If

            If Not TelaPassword(False, "TROCA QUANTIDADE", "Visualizar", True) Then

                FuncaoMudaQuantidade = False
                Exit Function

            End If

            ' Repeats until the quantity differs numerically from the current one. Cancelling the
            ' input returns False.
            Do

                If Not TelaInputDados("Quantidade", False, "") Then
                    FuncaoMudaQuantidade = False
                    Exit Function
                End If

                If CDbl2(VariavelInputPadrao) = CDbl2(ProdX) Then
                    MontaMsgBox("A nova quantidade não pode ser igual a quantidade anterior !", 2, Configuracoes.Config.paf_nome)
                Else
                    Exit Do
                End If

            Loop

            ' Builds the call with mesa, product row identifier and a literal 2, each formatted by
            ' Formata_Numerico_Dados.
            sql = "Execute Seleciona_Infos_Produto_Vendido "

            sql = sql & Formata_Numerico_Dados(Mesa)

            sql = sql & "," & Formata_Numerico_Dados(Prod)

            sql = sql & "," & Formata_Numerico_Dados(2)

            Garcom = 0
            CobrarServico = False
            If Not ComCLS.ProcuraCampos15("Pontos", "Créditos", "Garçom", "Nome Produto", "Preço", _
            "Comanda", "Situação", "Impresso", "Local Impressão", "Observação", "Período", "Numero Sequencia", "Data/Hora", "Contador Inteiros",
            "descontoSocioTorcedor", Configuracoes.Config.ConexaoDados, sql, False) Then

                FuncaoMudaQuantidade = False
                Exit Function
            End If


            ' Unit points and credits are scaled by the new quantity, not by the difference; e.g.
            ' 1.5 credits × new quantity 4 = 6.
            ProdPontosItens = CDbl2(ComCLS.Retorno1) * CDbl2(VariavelInputPadrao)
            ProdCreditosItens = CDbl2(ComCLS.Retorno2) * CDbl2(VariavelInputPadrao)
            ' Garcom and CobrarServico come from positions 14 and 15 of the lookup, and are passed
            ' to the cancellation record.
            Garcom = CInt(ComCLS.Retorno14)
            CobrarServico = CBool(ComCLS.Retorno15)

            ' The timestamp is taken once, so the cancellation record gets a single time.
            DataHoje = Now


            ' Difference new minus old: going from 5 to 3 gives -2, so a cancellation of 2 units
            ' is written to the local connection. Going from 3 to 5 gives +2 and writes no
            ' cancellation.
            ProdTotalItem = CDbl2(VariavelInputPadrao) - CDbl2(ProdX)

            If CDbl2(ProdTotalItem) < 0 Then

                If Not ComCLS.ProdutoInserirCancelamento(Config.ConexaoDadosLocal, Mesa, _
                                                    ComCLS.Retorno3, ProdNum, ComCLS.Retorno4, Math.Abs(CDbl(ProdTotalItem)), ComCLS.Retorno5, ComCLS.Retorno13, _
                                                    ComCLS.Retorno6, ComCLS.Retorno7, ComCLS.Retorno8, ComCLS.Retorno9, ComCLS.Retorno10, ComCLS.Retorno11, _
                                                    Config.ConfigUsuarioNomeProvisorio, "TROCA DE QUANTIDADE", ClasseFuncoesGerais.ConfigLoja, ComCLS.Retorno12, DataHoje, Config.ConfigDataCaixa, Nothing, True, Garcom, CobrarServico, guidVendaGravar, Nothing, "", "") Then

                    FuncaoMudaQuantidade = False
                    Exit Function

                End If

            End If

            If Not ComCLS.VendaEditaQuantidade(Config.ConexaoDados, Mesa, ProdNum, VariavelInputPadrao, Prod, ProdPontosItens, ProdCreditosItens, VariavelInputPadrao) Then
                FuncaoMudaQuantidade = False
                Exit Function
            End If

            ' Outside "Mesa" and "Cartão" the row is patched in place: quantity and total = new
            ' quantity × column-3 unit price. Table and card orders are instead reloaded with
            ' ProdutoCarregaNumero, after an optional happy-hour discount recalculation, so
            ' discounts and merged rows show correctly.
            If Not ComCLS.FrmVenda = "Mesa" And Not ComCLS.FrmVenda = "Cartão" Then

                Controle.Items(Index).SubItems(2).Text = ClasseFuncoesGerais.FormataQTDE(VariavelInputPadrao)
                Controle.Items(Index).SubItems(4).Text = FormataPreco(CDbl2(VariavelInputPadrao) * CDbl2(ProdPreco))

            Else

                If ConfiguracaoHappy Then

                    If Not ComCLS.HappyCalculaDesconto(Configuracoes.Config.ConexaoDados, Mesa, ClasseFuncoesGerais.ConfigLoja) Then
                        FuncaoMudaQuantidade = False
                        Exit Function
                    End If

                End If

                If Not ProdutoCarregaNumero(Controle, Mesa, False, True) Then

                    FuncaoMudaQuantidade = False
                    Exit Function

                End If

            End If

            FuncaoMudaQuantidade = True


        Catch ex As Exception
            ' Errors are both shown and logged through ClasseFuncoesGerais; the result stays
            ' False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks that the session may keep working. An offline terminal passes with no checks. A
    ''' failed acessoControle ends the process at once through End. CxAberto False skips the
    ''' cash-register check; otherwise the result is True only if the local register is open. Msg
    ''' only controls whether the closed-register message is shown; this function itself returns
    ''' False and does not close anything. Exceptions return False silently.
    ''' </summary>
    Public Function usuarioConectado(Optional ByVal CxAberto As Boolean = True, Optional ByVal Msg As Boolean = True) As Boolean

        usuarioConectado = False

        Try


            If ComCLS.TerminalOffLine Then
                usuarioConectado = True
                Exit Function
            End If


            If Not acessoControle(Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, ConfigPcExpGUID) Then


                End

                Exit Function

            End If

            If Not CxAberto Then

                usuarioConectado = True
                Exit Function

            End If

            If Not ComCLS.abertoCaixa(Configuracoes.Config.ConexaoDadosLocal, True) Then

                If Msg Then
                    MsgBox("O caixa não está aberto, o aplicativo será encerrado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                End If

            Else

                usuarioConectado = True

            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Walks the top-level window list with GetWindow, using 0 for the first window and 2 for the
    ''' next. It returns True if any window title equals Nome exactly.
    ''' </summary>
    Public Function Findtask(ByRef f As Form, ByRef Nome As String) As Boolean

        Dim hw As Object
        Dim Tamanho As Object
        Dim Titulo As String
        Dim hWndMain As Object
        Dim TotalJanela As Object
        Dim Cont1 As Object

        Try

            Findtask = False

            hWndMain = 0
            hw = GetWindow(f.Handle.ToInt32, 0)
            Cont1 = 0

            Do While hw <> 0


                Cont1 = Cont1 + 1

                Tamanho = GetWindowTextLength(hw)
                ' The buffer has one extra character for the terminating null that GetWindowText
                ' writes, which is why the match below compares against Nome followed by Chr(0).
                Titulo = Space(Tamanho + 1)
                Tamanho = GetWindowText(hw, Titulo, Tamanho + 1)

                If Tamanho > 0 Then

                    If Titulo = Nome & Chr(0) Then

                        hWndMain = hw
                        TotalJanela = TotalJanela + 1

                    End If

                End If

                hw = GetWindow(CInt(hw), 2)

            Loop

            ' hWndMain keeps the last matching handle; it stays 0 when no title matched.
            If hWndMain > 0 Then

                Findtask = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Unlocks a table or card number after a password check and a numeric prompt. The mode
    ''' defaults to the current ComCLS.FrmVenda when none is passed. The typed number is read from
    ''' VariavelInputPadrao, and failure shows an error and returns False.
    ''' </summary>
    Public Function LiberaNumeroTravado(Optional ByVal pTelaModo As String = "") As Boolean

        LiberaNumeroTravado = False

        Try

            If pTelaModo = "" Then
                pTelaModo = ComCLS.FrmVenda
            End If

            If Not TelaPassword(False, "LIBERAR MESA/CARTAO TRAVADO", "Visualizar", True) Then
                LiberaNumeroTravado = False
                Exit Function
            End If

            If Not TelaTecladoInputPadrao("Nº da Mesa/Cartão", "Mesa", False) Then
                LiberaNumeroTravado = False
                Exit Function
            End If

            If Not ComCLS.StatusNumeroDelete(Config.ConexaoDados, VariavelInputPadrao, 0, pTelaModo, False, False) Then
                MsgBox("Erro ao destravar a mesa ou cartão !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            MsgBox("Mesa ou cartão destravado com sucesso !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            LiberaNumeroTravado = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Module
