' Displays recorded sale receipts and lets the user cancel one or reopen its table or card.
' CupomPega copies the focused row of GridView2 into form-level fields (CupomNumero, CupoData,
' CupomCaixa, TelaTP, CupomExcluido and others), and every other routine reads those fields, so it
' must run first. CupomSelect uses them to run a chain of stored procedures that fill the item
' grid, the payment, commission and grouping lists and the customer boxes. CupomDelete cancels a
' receipt, and CupomRestauro reopens a table or card before calling CupomDelete in its restoration
' mode. Most lookups return their values through UsarCLS.Retorno1 to Retorno5, which are read
' right after each call.
Imports System.Data.SqlClient


Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm


#Region " VARIAVEIS GLOBAIS , SUB NEW e FORM LOAD "

    ''' <summary>
    ''' Reads the focused row of GridView2 into the form-level receipt fields and returns True only
    ''' when both the receipt number and the cash date are non-empty. A negative row handle means no
    ''' data row is focused, because DevExpress gives group rows and the invalid handle negative
    ''' values.
    ''' </summary>
    Private Function CupomPega() As Boolean
        CupomPega = False
        Try
            If Me.GridView2.FocusedRowHandle < 0 Then
                CupomPega = False
                Exit Function
            End If

            ' These are the cell texts as the grid displays them, not typed values, so later code
            ' converts them with CDbl2, CBool2 and the crt helpers.
            CupomNumero = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Nº Cupom")
            CupomHora = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Data Operação")
            CupoData = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Data Caixa")
            CupomMesa = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Mesa")
            CupomCliente = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Código Cliente")
            CupomTotal = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Total")
            CupomCaixa = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Nº Caixa")
            ' The sector text is kept in TelaTP, and CupomRestauro checks it against "CARTÃO" and
            ' "MESA".
            TelaTP = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Setor")
            CupomLojaCliente = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Loja Cliente")
            CupomCOO = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "COO")
            CupomBNF = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Ordem Nota Fiscal")
            ' If the "Cancelado" text cannot be converted, CBool raises an exception. The Catch
            ' below then shows it, and the function returns False because the result was set to
            ' False at the start.
            CupomExcluido = CBool(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Cancelado"))

            ' For example, a row with number "123" but an empty cash date gives False, so callers
            ' stop before any query runs.
            If CupomNumero <> "" And CupoData <> "" Then
                CupomPega = True
            Else
                CupomPega = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

#End Region

#Region " SELECT "

    ''' <summary>
    ''' Loads the full detail of the focused receipt into the form. Each lookup that fails ends the
    ''' function with False and leaves the form only partly filled.
    ''' </summary>
    Private Function CupomSelect() As Boolean
        CupomSelect = False
        Try

            If CupomPega() Then
                ' The form is cleared only after a row was read, so a failed read leaves the
                ' previous receipt on screen.
                FrmClear()
            Else
                CupomSelect = False
                Exit Function
            End If

            Dim Configdados As String
            Dim ConfigLocal As Boolean
            Dim sqlQuery As String
            Dim UsarWebFinal As Boolean

            Dim arzStr2 As String
            Dim dsI As DataSet
            Dim vI As Integer

            ' A cancelled receipt gets a "CANCELADO" entry at the top of the payment list. The
            ' block that starts below at "If Not CupomExcluido" is then skipped, so only its items
            ' and customer are loaded.
            If CupomExcluido Then
                VisualizaCupomLista(lstPagamento, "CANCELADO", "")
            End If

            ' In closed-cash mode the remote connection is used, and whether to go through the web
            ' service is read from the network settings in the local database. Every other mode
            ' uses the local connection without the web service.
            If Me.arzTipo = "CUPONS CAIXA FECHADO" Then
                '-----------
                If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDadosLocal, "SELECT [Usar Web Service] FROM [Configurações Rede]", False, True, "Usar Web Service", "", "", "", "", "", "", "", "", "", "", "", _
                                       "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                       "", "", "", "") Then
                    ' The web-service setting could not be read, so nothing is queried.
                    CupomSelect = False
                    Exit Function
                End If
                UsarWebFinal = CBool2(UsarCLS.Retorno1)
                '-----------

                ConfigLocal = False
                Configdados = UsarCLS.ConexaoDados
            Else
                UsarWebFinal = False
                ConfigLocal = True
                Configdados = UsarCLS.ConexaoDadosLocal
            End If

            '------
            arzStr2 = crtNumero(CupomNumero)
            ' arzStr2 holds the shared parameter list for the procedures below: receipt number,
            ' cash number, cash date, store and local flag, in that order. The items procedure
            ' adds the cancelled flag as a sixth argument.
            arzStr2 &= "," & crtNumero(CupomCaixa)
            arzStr2 &= "," & crtData(CupoData)
            arzStr2 &= "," & crtNumero(UsarCLS.ConfigLoja)
            arzStr2 &= "," & crtBooleano(ConfigLocal)
            '------

            sqlQuery = "Execute Visualiza_Cupons_Seleciona_Produtos "
            sqlQuery &= arzStr2
            sqlQuery &= "," & crtBooleano(CupomExcluido)

            dsI = New DataSet
            dsI = UsarCLS.RetornaDataSet(Configdados, sqlQuery, UsarWebFinal)
            ' The first table returned becomes the item grid's data source.
            Me.GridControl1.DataSource = dsI.Tables(0)


            If Not CupomExcluido Then
                '--
                dsI.Dispose()

                'OBTEM PESSOAS E MESA
                '-------------
                sqlQuery = "Execute Visualiza_Cupons_Seleciona_Mesa_Pessoas "
                sqlQuery &= arzStr2

                ' Both columns come back in Retorno1 and Retorno2 and are read at once, before the
                ' next lookup overwrites them.
                If Not UsarCLS.ProcuraCampoBD("Pessoas", "Mesa", Configdados, sqlQuery, UsarWebFinal) Then Exit Function

                txtPessoas.Text = UsarCLS.Retorno1
                txtMesa.Text = UsarCLS.Retorno2
                '-------------

                'OBTEM DESCONTO 
                '----------------
                sqlQuery = "Execute Visualiza_Cupons_Seleciona_Desconto "
                sqlQuery &= arzStr2
                If Not UsarCLS.CampoOptional(Configdados, sqlQuery, UsarWebFinal, True, "Valor Desconto", "Código Validador", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then Exit Function
                ' The discount comes back as text, is converted with CDbl2 and is then shown in
                ' price format.
                txtDesconto.Text = FormataPreco(CDbl2(UsarCLS.Retorno1))
                txtValidadorDesconto.Text = UsarCLS.Retorno2
                '----------------

                'OBTEM FORMAS DE PAGAMENTOS
                '----------------
                sqlQuery = "Execute Visualiza_Cupons_Seleciona_Pagamentos "
                sqlQuery &= arzStr2
                ' The last argument is 0 when the receipt total is positive and -1 otherwise. For
                ' example, a total of "0,00" sends -1.
                If CDbl2(CupomTotal) > 0 Then
                    sqlQuery &= "," & crtNumero(0)
                Else
                    sqlQuery &= "," & crtNumero(-1)
                End If

                dsI = New DataSet
                dsI = UsarCLS.RetornaDataSet(Configdados, sqlQuery, UsarWebFinal)

                For vI = 0 To dsI.Tables(0).Rows.Count - 1
                    ' A payment row with a null type or a null value is skipped. A False from
                    ' VisualizaCupomLista ends the whole load.
                    If Not IsDBNull(dsI.Tables(0).Rows(vI)("Tipo Pagamento")) And Not IsDBNull(dsI.Tables(0).Rows(vI)("Valor Total")) Then
                        If Not VisualizaCupomLista(lstPagamento, Convert.ToString(dsI.Tables(0).Rows(vI)("Tipo Pagamento")), Convert.ToString(dsI.Tables(0).Rows(vI)("Valor Total"))) Then Exit Function
                    End If
                Next

                dsI.Dispose()


                'OBTEM VALOR CONTA CORRENTE
                '-------------------------
                sqlQuery = "Execute Visualiza_Cupons_Seleciona_Conta_Corrente "
                ' This procedure takes only the first four values, without the local flag. It is
                ' queried on UsarCLS.ConexaoDados whatever the mode.
                sqlQuery &= crtNumero(CupomNumero)
                sqlQuery &= "," & crtNumero(CupomCaixa)
                sqlQuery &= "," & crtData(CupoData)
                sqlQuery &= "," & crtNumero(UsarCLS.ConfigLoja)
                '-------------
                If Not UsarCLS.ProcuraCampoBD1("Saida", UsarCLS.ConexaoDados, sqlQuery, UsarWebFinal) Then Exit Function
                ' Only a positive "Saida" amount is listed, under the label "ASSINADA".
                If CDbl2(UsarCLS.Retorno1) > 0 Then
                    If Not VisualizaCupomLista(lstPagamento, "ASSINADA", UsarCLS.Retorno1) Then Exit Function
                End If


                'OBTEM COMISSAO
                '-------------------
                dsI = UsarCLS.RetornaDataSet(Configdados, "Execute Visualiza_Cupons_Seleciona_Atendentes " & arzStr2, UsarWebFinal)
                ' One commission entry is added per employee row with a non-null value.
                For vI = 0 To dsI.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsI.Tables(0).Rows(vI)("Valor")) Then
                        If Not VisualizaCupomLista(lstComissao, Convert.ToString(dsI.Tables(0).Rows(vI)("Nome Funcionário")), Convert.ToString(dsI.Tables(0).Rows(vI)("Valor"))) Then
                            Exit Function
                        End If
                    End If
                Next
                dsI.Dispose()


                'OBTEM AGRUPAMENTO
                '-------------
                dsI = UsarCLS.RetornaDataSet(Configdados, "Execute Visualiza_Cupons_Seleciona_Agrupamento " & arzStr2, UsarWebFinal)
                For vI = 0 To dsI.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsI.Tables(0).Rows(vI)("Cartão")) Then
                        ' Grouping entries carry only the card value, with Nothing as the second
                        ' argument.
                        If Not VisualizaCupomLista(lstAgrupamento, dsI.Tables(0).Rows(vI)("Cartão"), Nothing) Then
                            Exit Function
                        End If
                    End If
                Next
                dsI.Dispose()
                '-------------------
            End If

            'OBTEM CLIENTE
            '-------------------
            If CDbl2(CupomCliente) > 0 Then
                ' The customer is looked up only when the code is above zero, and this also
                ' happens for cancelled receipts. The five columns fill the customer boxes through
                ' Retorno1 to Retorno5.
                If Not UsarCLS.ProcuraCampoBD5("Nome Cliente", "DDD", "Telefone", "Endereço", "RG", UsarCLS.ConexaoDados, "Execute Visualiza_Cupons_Seleciona_Cliente " & crtNumero(CupomCliente) & "," & crtNumero(CupomLojaCliente), UsarWebFinal) Then Exit Function
                txtCodigoCliente.Text = CupomCliente : txtNomeCliente.Text = UsarCLS.Retorno1 : txtDDD.Text = UsarCLS.Retorno2
                txtTelefone.Text = UsarCLS.Retorno3 : txtEndereco.Text = UsarCLS.Retorno4 : txtRgCliente.Text = UsarCLS.Retorno5
            End If

            ' True is reached only when every step above has succeeded.
            CupomSelect = True

        Catch ex As Exception
            ' An error is both shown and written to the error log, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function

#End Region

#Region " PROGRAMA "

    'LIMPA PESQUISA
    Private Sub PbMenu_Limpa_Pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLimpaPesquisa.Click
        Try
            LimpaTxtPesquisa()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the search boxes for the current mode. Local mode keeps txtCaixa and moves focus to
    ''' the receipt box, while closed-cash mode clears it too and focuses the cash date. Any other
    ''' mode is left untouched.
    ''' </summary>
    Private Sub LimpaTxtPesquisa()
        Try
            If Me.arzTipo = "CUPONS LOCAL" Then
                Me.txtMesaPesquisa.Text = Nothing : Me.txtCPF.Text = Nothing : Me.txtCNPJ.Text = Nothing : Me.txtNome.Text = Nothing : Me.txtRG.Text = Nothing
                LimpaeFoco(Me.txtCupom, True)
            ElseIf Me.arzTipo = "CUPONS CAIXA FECHADO" Then
                Me.txtCaixa.Text = Nothing : Me.txtCupom.Text = Nothing : Me.txtMesaPesquisa.Text = Nothing : Me.txtCPF.Text = Nothing : Me.txtCNPJ.Text = Nothing : Me.txtNome.Text = Nothing : Me.txtRG.Text = Nothing
                LimpaeFoco(Me.txtDataCaixa, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    'DELETA CUPOM
    Private Sub PbMenuElimina_Cupom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEliminaCupom.Click
        Try
            CupomDelete(False, Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Cancels a receipt in one of two modes. With Restauracao False it reads the focused row,
    ''' checks it, and asks for a password and a reason. With Restauracao True it is called by
    ''' CupomRestauro, which has already read the row, so it skips those steps and uses the operator
    ''' and reason passed in. Both paths work on the local connection.
    ''' </summary>
    Private Function CupomDelete(ByVal Restauracao As Boolean, ByVal ArmazenaOpRestaura As String, ByVal ArmazenaMotivoRestaura As String) As Boolean
        CupomDelete = False
        UsarCLS.RotinaErro = "CupomDelete"
        Try

            ' Because the menu item is checked here, a disabled item also blocks the restoration
            ' path.
            If Not Me.PbMenuEliminaCupom.Enabled Then CupomDelete = False : Exit Function

            ' When a fiscal printer is in use in these states, cancelling is refused without a
            ' message.
            If UsarCLS.UsandoECF = True Then
                If UsarCLS.ConfigEstado = "MG" Or UsarCLS.ConfigEstado = "BA" Or UsarCLS.ConfigEstado = "SC" Or UsarCLS.ConfigEstado = "ES" Or UsarCLS.ConfigEstado = "AL" Then
                    CupomDelete = False : Exit Function
                End If
            End If

            ' Now is turned into text once, so the cancellation and the deletion below get the
            ' same timestamp.
            Dim arzDataHora As String = Now
            Dim ConfigDados As String
            Dim CaixaNome, ProduNome As String
            Dim ConfigLocal As Boolean

            If Not Restauracao Then

                If Not CupomPega() Then CupomDelete = False : Exit Function

                If CupomExcluido Then
                    MsgBox("Esse cupom já está cancelado !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' Any non-zero COO blocks cancellation. The value goes through CDbl2, so an empty
                ' COO counts as zero.
                If CDbl2(CupomCOO) <> 0 Then
                    MsgBox("Esse cupom não pode ser cancelado !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' Only "CUPONS LOCAL" goes on. "ULTIMO CUPOM" and all other modes return False
                ' without a message.
                If Me.arzTipo = "ULTIMO CUPOM" Then
                    CupomDelete = False
                    Exit Function
                ElseIf Me.arzTipo = "CUPONS LOCAL" Then
                    CaixaNome = "Caixa Local"
                    ProduNome = "Produto Local"
                    ConfigLocal = True
                    ConfigDados = UsarCLS.ConexaoDadosLocal
                Else
                    CupomDelete = False : Exit Function

                End If

                ' The reason typed at this prompt is read back from UsarCLS.arzExpliquePadrao a
                ' few lines below.
                If Not TelaPassword(False, "DELETAR CUPOM", "Visualizar", True) Then CupomDelete = False : Exit Function
                If Not TelaExpliquePadrao("Cancelamentos", "", "") Then CupomDelete = False : Exit Function

            End If

            Dim arzExplique, arzUsuario As String

            If Not Restauracao Then
                arzUsuario = UsarCLS.ConfigUsuarioNomeProvisorio
                arzExplique = UsarCLS.arzExpliquePadrao
            Else
                ' In restoration mode the local names and connection are set here, because the
                ' interactive block above was skipped.
                CaixaNome = "Caixa Local"
                ProduNome = "Produto Local"
                ConfigLocal = True
                arzUsuario = ArmazenaOpRestaura
                arzExplique = ArmazenaMotivoRestaura
                ConfigDados = UsarCLS.ConexaoDadosLocal
            End If

            '------CANCELA NECF
            If Not UsarCLS.CancelaCupomImprime(ConfigDados, UsarCLS.ConexaoDados, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", CupomNumero, arzUsuario, arzDataHora, arzExplique, _
            False, CupoData, UsarCLS.ConfigLoja, CupomCaixa, CaixaNome, ConfigLocal) Then
                ' If the cancellation fails, the function stops here, so the receipt records are
                ' deleted only after it has succeeded.
                CupomDelete = False
                Exit Function
            End If

            '------DELETA NO MISTERCHEF
            If Not UsarCLS.CuponsRecebidoDelete(ConfigDados, UsarCLS.ConexaoDados, CupomNumero, arzExplique, arzUsuario, arzDataHora, _
                    CupoData, UsarCLS.ConfigLoja, CupomCaixa, CaixaNome, ProduNome, ConfigLocal, UsarCLS.CaixaNumero, False) Then
                ' A failure here comes after the cancellation has already gone through and does
                ' not undo it.
                CupomDelete = False
                Exit Function
            End If

            ' The grid is reloaded so it shows the new state. If the reload fails, the result is
            ' False even though the cancellation is done.
            If Not GradePreenche(False) Then CupomDelete = False : Exit Function
            CupomDelete = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

    'RESTAURA MESA
    Private Sub PbMenuRestaura_Mesa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRestauraMesa.Click
        Try
            CupomRestauro()
            '-----------
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reopens the table or card of a paid receipt on a free number and then cancels the receipt.
    ''' intNovaMesa tells the Finally block whether a number status was reserved that now has to be
    ''' released.
    ''' </summary>
    Private Function CupomRestauro() As Boolean
        CupomRestauro = False
        Dim intNovaMesa As Boolean
        Try

            If Not Me.PbMenuRestauraMesa.Enabled Then CupomRestauro = False : Exit Function

            ' The cancellation in CupomDelete refuses under these same conditions, so they are
            ' checked before the table is reopened.
            If Not Me.PbMenuEliminaCupom.Enabled Then CupomRestauro = False : Exit Function
            If UsarCLS.UsandoECF = True Then
                If UsarCLS.ConfigEstado = "MG" Or UsarCLS.ConfigEstado = "BA" Or UsarCLS.ConfigEstado = "SC" Or UsarCLS.ConfigEstado = "ES" Or UsarCLS.ConfigEstado = "AL" Then
                    CupomRestauro = False : Exit Function
                End If
            End If


            ' The receipt is read only after the menu and fiscal-printer checks have passed.
            If Not CupomPega() Then CupomRestauro = False : Exit Function

            If CDbl2(CupomCOO) <> 0 Then
                MsgBox("Esse cupom não pode ser restaurado !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' A cancelled receipt cannot be reopened. This is checked after the COO check, so a
            ' receipt that fails both gets the COO message.
            If CupomExcluido Then
                MsgBox("Esse cupom está cancelado e não pode ser restaurado !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The sector is compared in upper case, so "Mesa" and "MESA" are treated the same.
            ' Only table and card receipts can be restored.
            If UCase(TelaTP) <> "CARTÃO" And UCase(TelaTP) <> "MESA" Then
                MsgBox("Só é possível restaurar cupons de mesa ou cartão !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            If Not TelaPassword(False, "RESTAURAR CUPOM RECEBIDO", "Visualizar", True) Then CupomRestauro = False : Exit Function

            Dim arzStr, arzUsuario As String
            arzUsuario = UsarCLS.ConfigUsuarioNomeProvisorio
            arzStr = "CUPOM RESTAURADO"

            ' The loop repeats until a number is not open (NumeroInteiro is zero) and
            ' ValidaStatusNumero accepts it. Each rejection asks for a new number, and cancelling
            ' the prompt ends the function. For example, if table 12 is occupied, a message is
            ' shown, the user types 15, and 15 is checked on the next pass.
            Do
                If Not UsarCLS.ValidaNumeroAberto(UsarCLS.ConexaoDados, CupomMesa) Then CupomRestauro = False : Exit Function
                If CDbl2(UsarCLS.NumeroInteiro) > 0 Then
                    If UCase(TelaTP) = "MESA" Then
                        MsgBox("A mesa " & CupomMesa & " encontra-se ocupada no momento, informe outro número para qual deseja efetuar a restauração !", 48, UsarCLS.paf_nome)
                    Else
                        MsgBox("O cartão " & CupomMesa & " encontra-se ocupado no momento, informe outro número para qual deseja efetuar a restauração !", 48, UsarCLS.paf_nome)
                    End If
                    If Not TelaInputDados("Restaurar", False) Then CupomRestauro = False : Exit Function
                    CupomMesa = VariavelInputPadrao
                Else
                    If UsarCLS.ValidaStatusNumero(UsarCLS.ConexaoDados, CupomMesa, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, True, False) Then
                        Exit Do
                    Else
                        MsgBox("Informe outro número para qual deseja efetuar a restauração !", 64, UsarCLS.paf_nome)
                        If Not TelaInputDados("Restaurar", False) Then CupomRestauro = False : Exit Function
                        CupomMesa = VariavelInputPadrao
                    End If
                End If
            Loop

            ' From this point on, the Finally block releases the number's status on success, on
            ' failure and on exceptions alike. Exits before this line leave it untouched.
            intNovaMesa = True
            If Not UsarCLS.CupomRestauraMesa(UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal, _
                CupomNumero, CupomMesa, UsarCLS.Config_Data_Movimento_ECF, True, UsarCLS.Config_Cartao_Happy_Hour, UsarCLS.Config_Vendas_Cobrar_Servico) Then CupomRestauro = False : Exit Function
            ' The receipt is cancelled in restoration mode, with "CUPOM RESTAURADO" as the reason.
            ' If this fails, the table or card reopened in the previous step is not undone here.
            If Not CupomDelete(True, arzUsuario, arzStr) Then CupomRestauro = False : Exit Function

            If UCase(TelaTP) = "MESA" Then
                CupomRestauro = True
                MsgBox("Mesa restaurada com sucesso !", 64, UsarCLS.paf_nome)
            Else
                CupomRestauro = True
                MsgBox("Cartão restaurado com sucesso !", 64, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            If intNovaMesa Then
                ' The status is released for CupomMesa, which is the number finally chosen in the
                ' loop and not necessarily the receipt's original one.
                UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, CupomMesa, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, False)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Pressing Enter or F2 in the RG box runs the search again by calling GradePreenche(True).
    ''' </summary>
    Private Sub txtRG_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRG.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.F2 Then
                GradePreenche(True) : e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Adds one row to the first table of dsV, taking every value as text. COO, customer code and
    ''' customer store are set only when non-empty, so an empty value leaves that column unassigned
    ''' rather than setting it to an empty string.
    ''' </summary>
    Private Function NewRowDataset(ByVal Cupom As String, ByVal Caixa As String, ByVal Setor As String, ByVal OperacaoDt As String, ByVal Operador As String, _
            ByVal CPF As String, ByVal Coo As String, ByVal NumeroBNF As String, ByVal SerieBNF As String, ByVal SubserieBFN As String, ByVal CaixaDt As String, ByVal Mesa As String, ByVal Cliente As String, ByVal ClienteLj As String, _
            ByVal Nome As String, ByVal RG As String, ByVal Total As String, ByVal Cancelado As String) As Boolean

        NewRowDataset = False
        Try
            Dim RowNew As DataRow = dsV.Tables(0).NewRow()

            RowNew.Item("Nº Cupom") = Cupom
            RowNew.Item("Nº Caixa") = Caixa
            RowNew.Item("Setor") = Setor
            RowNew.Item("Data Operação") = OperacaoDt
            RowNew.Item("Operador") = Operador
            RowNew.Item("CPF ou CNPJ Consumidor") = CPF
            If Coo <> "" Then
                RowNew.Item("COO") = Coo
            End If
            RowNew.Item("Ordem Nota Fiscal") = NumeroBNF
            RowNew.Item("Serie Nota Fiscal") = SerieBNF
            RowNew.Item("Subserie Nota Fiscal") = SubserieBFN
            RowNew.Item("Data Caixa") = CaixaDt
            RowNew.Item("Mesa") = Mesa
            If Cliente <> "" Then
                RowNew.Item("Código Cliente") = Cliente
            End If
            If ClienteLj <> "" Then
                RowNew.Item("Loja Cliente") = ClienteLj
            End If
            RowNew.Item("Nome Cliente") = Nome
            RowNew.Item("RG") = RG
            RowNew.Item("Total") = Total
            RowNew.Item("Cancelado") = Cancelado

            ' The row is added only after every column has been set, so an exception while setting
            ' a column leaves no partial row.
            dsV.Tables(0).Rows.Add(RowNew)

            NewRowDataset = True

        Catch ex As Exception
            ' The error is shown and logged, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    'IMPRIMIR
    Private Sub PbMenuImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimir.Click
        ' Printing is handled entirely by ImprimeRelatorio, and any error it raises is ignored
        ' here.
        Try
            ImprimeRelatorio()
        Catch ex As Exception
        End Try
    End Sub
#End Region


End Class
