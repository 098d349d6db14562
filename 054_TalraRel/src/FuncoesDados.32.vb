' Recalculates the purchase cost of composite products for each store and wraps several screens
' and fiscal-printer actions behind password and access-right checks. AtulizaCustoComposicao reads
' composites per store, sums their components' costs and writes the total back to Estoque while
' driving the FRM_pBar progress form. The screen helpers share one order: save the logged user,
' optionally ask for a password and switch user, check the access right, show a modal form, then
' call VoltaUsuarioLogado. The remaining members clear module arrays, format decimals, redeem
' client points and print an X reading on the ECF.
Imports ClassesMisterChefNet


Partial Public Module FuncoesDados

#Region "Variaveis Genericas"
#End Region

#Region "Funcoes de Dados"
#End Region
#Region "Funcoes de Classe"
    ''' <summary>
    ''' Returns True only when every store has been processed. It returns False when the user
    ''' declines, when an update fails, or when an exception is logged. The Finally block always
    ''' closes the progress form and restores the cursor.
    ''' </summary>
    Public Function AtulizaCustoComposicao(ByVal Perguntar As Boolean, Optional ByVal clsExecute As claConnection = Nothing, Optional ByVal EntradaMercadoria As Boolean = False) As Boolean
        If IsNothing(clsExecute) Then clsExecute = New claConnection(Configuracoes.Config.ConexaoDados)
        Dim strSQL As String
        Dim strSQLAtualiza As String
        Dim X As Integer
        Dim Y As Integer
        Dim LjEst As Integer
        Dim dsEST As System.Data.DataSet
        Dim dsLoja As Object
        Dim dsDadosCusto As System.Data.DataSet
        Dim RetornoMsgBOX As String
        Dim dtRowLoja As System.Data.DataRow
        Dim dtRowLojaAtual As System.Data.DataRow
        AtulizaCustoComposicao = False
        Try
            If Perguntar Then
                If MontaMsgBox("Atualizar custo dos produtos compostos ?", MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    AtulizaCustoComposicao = False
                    Exit Function
                End If
            End If
            ' The list of stores comes from ValidacoesMultilojasRetornaLojas. Whether or not a
            ' list comes back, the current store (ClasseFuncoesGerais.ConfigLoja) is added, so it
            ' is always processed. In the Nothing case a one-column table is built to hold it
            ' alone.
            dsLoja = ValidacoesMultilojasRetornaLojas(Nothing, EntradaMercadoria)
            If dsLoja Is Nothing Then
                dsLoja = New System.Data.DataSet
                dsLoja.Tables.Add("0")
                dsLoja.Tables(0).Columns.Add("Código Loja", GetType(String))
                dtRowLoja = dsLoja.Tables(0).NewRow
                dtRowLoja("Código Loja") = ClasseFuncoesGerais.ConfigLoja
                dsLoja.Tables(0).Rows.Add(dtRowLoja)
                dsLoja.AcceptChanges()
            Else
                dtRowLojaAtual = dsLoja.Tables(0).NewRow
                dtRowLojaAtual("Código Loja") = ClasseFuncoesGerais.ConfigLoja
                dsLoja.Tables(0).Rows.Add(dtRowLojaAtual)
                dsLoja.AcceptChanges()
            End If
            ' Y counts the stores that have no composite products, so a single warning can be
            ' shown after the loop.
            Y = 0
            For X = 0 To dsLoja.Tables(0).Rows.Count - 1
                dsEST = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Código Produto], [Nome Produto] FROM Estoque (nolock) WHERE [Produto Composto] = 1 AND Loja = " & dsLoja.Tables(0).Rows(X)("Código Loja") & " ORDER BY [Código Produto]", Configuracoes.Config.TemWEB, True)
                ' A store with no composites is skipped by jumping to Proximo, which leaves no
                ' progress form shown for it.
                If dsEST.Tables(0).Rows.Count = 0 Then
                    Y = Y + 1
                    GoTo Proximo
                End If
                ' The same recalculation runs three times. Components are read from Estoque, and a
                ' component that is itself a composite may be updated later in the same pass
                ' (items go in product-code order). Its new cost is then picked up on a following
                ' pass.
                For LjEst = 0 To 2
                    FRM_pBar.Text = "  Aguarde...atualizando preço de custo das composições - LOJA " & dsLoja.Tables(0).Rows(X)("Código Loja")
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.Show()
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                    For intItem = 0 To dsEST.Tables(0).Rows.Count - 1
                        ' RetornoMsgBOX is reset for each composite and used as the running cost
                        ' total. With a String on one side, '+' adds numerically.
                        RetornoMsgBOX = 0
                        FRM_pBar.GbProporcao.Text = " " & dsEST.Tables(0).Rows(intItem)("Nome Produto")
                        Application.DoEvents()
                        'TRAZ PRODUTOS CADASTRADOS NA TABELA COMPOSIÇÕES
                        strSQL = "SELECT C.[Código Composição], E.[Preço Compra], E.[Dividido Por], C.Quantidade "
                        strSQL = strSQL + "FROM Composições C (nolock) INNER JOIN "
                        strSQL = strSQL + "Estoque E (nolock) ON C.[Código Composição] = E.[Código Produto] AND C.Loja = E.Loja "
                        strSQL = strSQL + ("WHERE C.[Código Composto] = " & dsEST.Tables(0).Rows(intItem)("Código Produto") & " AND C.Loja = " & dsLoja.Tables(0).Rows(X)("Código Loja") & " ")
                        strSQL = strSQL + "ORDER BY C.[Código Composição]"

                        dsDadosCusto = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, strSQL, Configuracoes.Config.TemWEB, True)
                        'SOMA O CUSTO DAS COMPOSIÇÕES
                        For Z = 0 To dsDadosCusto.Tables(0).Rows.Count - 1
                            ' Each component adds Preço Compra / Dividido Por * Quantidade. For
                            ' example, a box costing 10 split into 2 units used 3 times gives 15.
                            ' A second component of 4 / 1 * 0.5 adds 2, so 17 is stored, rounded
                            ' to two decimals.
                            RetornoMsgBOX = RetornoMsgBOX + CDbl2((CDbl2(dsDadosCusto.Tables(0).Rows(Z)("Preço Compra")) / CDbl2(dsDadosCusto.Tables(0).Rows(Z)("Dividido Por"))) * CDbl2(dsDadosCusto.Tables(0).Rows(Z)("Quantidade")))
                        Next
                        'Atualiza Preço Custo
                        strSQLAtualiza = "UPDATE Estoque SET [Preço Compra] = " + Formata_Numerico_Dados(FormatNumber(RetornoMsgBOX, 2)) + " WHERE [Código Produto] = " & dsEST.Tables(0).Rows(intItem)("Código Produto") & " AND Loja = " & dsLoja.Tables(0).Rows(X)("Código Loja")
                        ' Envia o Insert/Update para o Banco de Dados!
                        If ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, strSQLAtualiza, Configuracoes.Config.TemWEB) = False Then
                            ' On a failed update, the progress form is closed and the function
                            ' exits, returning False. Composites already written stay updated.
                            FrmCloseProporção()
                            Exit Function
                        End If
                        Try
                            ' The percentage is (item + 1) / count * 100. For example, item index
                            ' 2 of 4 gives 75. Any error from setting the bar is swallowed, so it
                            ' cannot stop the loop.
                            FRM_pBar.pBar.Value = ((intItem + 1) / dsEST.Tables(0).Rows.Count) * 100
                        Catch controle_erro As Exception
                        End Try
                    Next
                Next
Proximo:
            Next X
            If Y <> 0 Then
                MessageBox.Show("Em algumas lojas não existem produtos compostos.", Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            AtulizaCustoComposicao = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            FrmCloseProporção()
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Reconfigures the fiscal printer application with placeholder identification and then closes
    ''' its driver. Errors are shown to the user instead of being raised.
    ''' </summary>
    Public Function FinalizaECF()
        Try
            UsarECF.ConfiguraAplicativoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, "Nao Identificado", "Nao Identificado", False)
            UsarECF.FechaDriverECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Function

    Public Sub LimpaArrayEntrega()
        Try
            ' Array.Clear resets every element to its type's default. Any exception, such as the
            ' array being Nothing, is silently ignored. The same applies to the three clear
            ' routines below.
            Array.Clear(EntregaPagamento, 0, EntregaPagamento.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LimpaArrayCartaoDelivery()
        Try
            Array.Clear(CartaoDelivery, 0, CartaoDelivery.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LimpaArrayContaPagar()
        Try
            Array.Clear(ContaPagar, 0, ContaPagar.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LimpaArrayContasReceber()
        Try
            Array.Clear(ContasReceber, 0, ContasReceber.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Zero, Nothing or anything that converts to 0 comes back as zero formatted with the requested
    ''' number of decimals. Other values go straight to FormatNumber. If an exception occurs, the
    ''' result is Nothing.
    ''' </summary>
    Public Function FormataDecimal(ByVal Texto As Object, ByVal DigitsAfterDecimal As Integer) As String
        Try
            If Texto = Nothing Then
                FormataDecimal = FormatNumber(0, DigitsAfterDecimal)
                Exit Function
            Else
                If CDbl2(Texto) = 0 Then
                    FormataDecimal = FormatNumber(0, DigitsAfterDecimal)
                    Exit Function
                End If
                FormataDecimal = FormatNumber(Texto, DigitsAfterDecimal)
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns True only after the summary form has closed and the user switch has been undone.
    ''' Failing the password or the user switch exits without calling VoltaUsuarioLogado. A denied
    ''' access right does call it before exiting.
    ''' </summary>
    Public Function TelaVisualizaResumo(ByVal PedeSenha As Boolean) As Boolean
        Try
            TelaVisualizaResumo = False
            If UsuarioArmazenaLogado() = False Then
                TelaVisualizaResumo = False
                Exit Function
            End If
            If PedeSenha Then
                If TelaPassword(False, "VISUALIZA RESUMO DE MOVIMENTO", "Visualizar", True) = False Then
                    TelaVisualizaResumo = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaVisualizaResumo = False
                    Exit Function
                End If
            End If
            ' The access check uses the current ConfigUsuarioCodigo. When a password was
            ' requested, that is the user switched in just above.
            If ComCLS.ChecaDireitoAcesso("VISUALIZA RESUMO DE MOVIMENTO", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado !", 3, Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            Dim Frm_Envia_Nota As New FRM_Visualiza_Resumo
            Frm_Envia_Nota.ShowDialog()
            Frm_Envia_Nota.Dispose()
            If VoltaUsuarioLogado() = False Then
                TelaVisualizaResumo = False
                Exit Function
            End If
            TelaVisualizaResumo = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only if points were redeemed and the new balance was read back. The point
    ''' amount typed in TelaInputDados is read from VariavelInputPadrao.
    ''' </summary>
    Public Function VerificaLiquidaPonto(ByVal strConn As String, ByVal Cliente As String, ByVal LjCliente As String, ByVal WebService As Boolean) As Boolean
        Try
            VerificaLiquidaPonto = False
            If TelaPassword(False, "LIQUIDAR PONTOS DO CLIENTE", "Visualizar", True) = False Then
                VerificaLiquidaPonto = False
                Exit Function
            End If
            If TelaInputDados("Pontos", False, "") = False Then
                VerificaLiquidaPonto = False
                Exit Function
            End If
            ' Val normalises the codes, so " 0012" becomes "12" before it is placed in the query.
            Dim CodigoCliente As String = CStr(Val(Cliente))
            Dim CodigoLoja As String = CStr(Val(LjCliente))
            If ComCLS.ProcuraCampoBD1("Pontos", strConn, "SELECT Pontos FROM Clientes WHERE [Código Cliente] = " + CodigoCliente + " AND Loja = " + CodigoLoja, False, True) = False Then
                VerificaLiquidaPonto = False
                Exit Function
            End If
            ' ComCLS.Retorno1 holds the balance just read. A client with 100 points may redeem 30,
            ' but a request for 150 is refused and the function returns False.
            If CDbl2(VariavelInputPadrao) > CDbl2(ComCLS.Retorno1) Then
                MontaMsgBox("O cliente nao possui essa quantidade de pontos !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Dim sql As String = ""
            ' The stored procedure gets client, store and points in that order, each passed
            ' through Formata_Numerico_Dados.
            sql = "Execute Clientes_Liquida_Ponto "
            sql = sql + Formata_Numerico_Dados(Cliente)
            sql = sql + "," + Formata_Numerico_Dados(LjCliente)
            sql = sql + "," + Formata_Numerico_Dados(VariavelInputPadrao)
            If ClasseFuncoesGerais.InserirAtualizaRegistro(strConn, sql, WebService) = False Then
                VerificaLiquidaPonto = False
                Exit Function
            End If
            ' The balance is queried again after the procedure so the user sees the remaining
            ' points. Failing to read it makes the function return False even though the
            ' redemption was sent.
            If ComCLS.ProcuraCampoBD1("Pontos", strConn, "SELECT Pontos FROM Clientes WHERE [Código Cliente] = " + CodigoCliente + " AND Loja = " + CodigoLoja, False, True) Then
                MontaMsgBox("O cliente ficou com " + ComCLS.Retorno1 + " pontos.", 2, Configuracoes.Config.paf_nome)
            Else
                MontaMsgBox("Erro ao procurar a nova quantidade de pontos do cliente.", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            VerificaLiquidaPonto = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Follows the same save-user, password, access-check, modal-form and restore sequence as
    ''' TelaVisualizaResumo, for the tablita control screen.
    ''' </summary>
    Public Function TelaControleTablita(ByVal PedeSenha As Boolean) As Boolean
        Try
            TelaControleTablita = False
            If UsuarioArmazenaLogado() = False Then
                TelaControleTablita = False
                Exit Function
            End If
            If PedeSenha Then
                If TelaPassword(False, "CONTROLE DE TABLITA", "Visualizar", True) = False Then
                    TelaControleTablita = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaControleTablita = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("CONTROLE DE TABLITA", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado !", 3, Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            Dim FRMControleTablita As New FRM_Controle_Tablita
            FRMControleTablita.ShowDialog()
            FRMControleTablita.Dispose()
            If VoltaUsuarioLogado() = False Then
                TelaControleTablita = False
                Exit Function
            End If
            TelaControleTablita = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Does nothing unless ComCLS.UsandoECF is set. Declining the prompt only resets the focus of
    ''' Controle through LimpaeFoco. A failed X reading shows an error and exits without resetting
    ''' the focus.
    ''' </summary>
    Public Function RelatorioLeituraX(ByVal Controle)
        Try
            If ComCLS.UsandoECF = True Then
                If MsgBox("Emitir a leitura x ?", vbQuestion + vbYesNo, "PAF-ECF") = vbYes Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If
                ' The reading is printed with the configured printer model, serial number and
                ' state, together with ComCLS.comTempECF.
                If UsarECF.LeituraXECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, Configuracoes.Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Configuracoes.Config.ConfigEstado) = False Then
                    MsgBox("Erro ao imprimir leitura x !", vbCritical, "PAF-ECF")
                    Exit Function
                End If
                MsgBox("Leitura x impressa no ECF !", vbInformation, "PAF-ECF")
                LimpaeFoco(Controle, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Function

    ''' <summary>
    ''' Returns the form's InventarioTouchOK flag after the modal inventory screen closes. Errors
    ''' are logged and leave the result False.
    ''' </summary>
    Public Function TelaInventarioTouch() As Boolean
        Try
            Dim FRM_Inv_Touch As New FRM_Inventario_Touch
            FRM_Inv_Touch.ShowDialog()
            If FRM_Inv_Touch.InventarioTouchOK = True Then
                TelaInventarioTouch = True
                Exit Function
            Else
                TelaInventarioTouch = False
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region
End Module
