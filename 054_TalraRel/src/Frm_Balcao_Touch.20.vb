' Code-behind for a touch-screen counter sales form: it cancels sold items on the fiscal printer
' (ECF), pages the product, observation and group button grids, and removes condiments from items.
' It also guards closing the form and locks the screen after a period with no touches. The
' handlers share the item list lstProduto and a handful of fields: ECF_OK, TempoParado,
' IndexProduto, ObservaçãoIndex and GroupIndex. The mode in ComCLS.FrmVenda ("Balcão…",
' "Contingência…" or another text) picks the branch taken in most methods. Closing must go through
' FrmClose, since the Closing handler cancels any close unless AllowClose2 has been set.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Threading
Imports Components
Imports RenbeTia
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Controle das Variaveis"

#End Region

#Region "Função"

    ''' <summary>
    ''' Counter mode cancels every list row whose item number equals arzCount. Any other mode prints
    ''' the cancellation text collected in ComCLS.TextoCaixaECF instead. Returns False when the ECF
    ''' refuses a cancellation or the user stops after a failed report.
    ''' </summary>
    Private Function CancelaNoEcf(ByVal iCount As Integer, ByVal arzCount As Integer, ByVal incluirPedidosCancelados As Boolean) As Boolean

        ' InStr returns the 1-based position of the text or 0, so any nonzero position selects the
        ' counter branch.
        If InStr(ComCLS.FrmVenda, "Balcão") Then
            ComCLS.TextoCaixaECF = ""

            ' Rows 0 to iCount-1 are scanned, and more than one row can match arzCount. Rows
            ' matched before a failed ECF cancel keep their changes.
            For X As Integer = 0 To iCount - 1
                ''Se não começar com separador
                If Not lstProduto.Items(X).SubItems(ColunasLista.Col_Produto).Text.StartsWith("----") Then
                    ' Col_Item holds the sale item number, so "3" matches arzCount 3 after
                    ' conversion to a number.
                    If arzCount = Util.Conversoes.Converters.C_dblCampo(GetLstTexto(lstProduto, X, ColunasLista.Col_Item)) Then

                        If ECF_OK Then
                            ' An ECF failure leaves the function early with the default False. The
                            ' current row is left untouched and the combo discount is not
                            ' recalculated.
                            If Not UsarECF.CancelaItemECF(Config.Config_Perifericos_Modelo_ECF, GetLstTexto(lstProduto, X, ColunasLista.Col_ItemECF), Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF) Then
                                Exit Function 'Se Houve erro ao cancelar o item no ECF já sai do metodo sem alterar nada
                            End If
                        End If

                        ' With incluirPedidosCancelados set, the row stays visible and unmarked.
                        ' It is still removed from the combo discount table below.
                        If Not incluirPedidosCancelados Then
                            Threading.Thread.Sleep(100)
                            ' Image 3 together with Col_ItemExcluido = "True" marks the row as
                            ' cancelled. The combo columns are zeroed so the row no longer counts
                            ' toward a combo.
                            lstProduto.Items(X).ImageIndex = 3
                            lstProduto.Items(X).SubItems(ColunasLista.Col_ItemExcluido).Text = "True"
                            lstProduto.Items(X).SubItems(ColunasLista.Col_QtdeCombo).Text = "0"
                            lstProduto.Items(X).SubItems(ColunasLista.Col_ControleCombo).Text = "0"
                            lstProduto.Items(X).SubItems(ColunasLista.Col_CodigoCombo).Text = "0"
                            lstProduto.Items(X).SubItems(ColunasLista.Col_Subgrupo).Text = ""
                        End If
                        ' This runs whether or not the row was marked, so the combo table always
                        ' loses the cancelled row.
                        comboDesconto.RemoveLinhaDataTable(X, lstProduto)
                    End If
                End If
            Next

            If Not incluirPedidosCancelados Then
                ' The combo discount is recalculated only after the whole scan, using the current
                ' total from txtTotal.
                CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)
            End If

        Else
            ' An empty buffer means nothing was collected, and the function returns True without
            ' printing.
            If ComCLS.TextoCaixaECF <> "" Then
                If Config.MODO_SISTEMA = ModoSistema.RestauranteColibri Or Config.MODO_SISTEMA = ModoSistema.ConsultaArea Then
                    ' Restaurant and area-query modes write a print file instead of using the ECF.
                    ComCLS.CriarArquivoImpressao(Config.ConexaoDadosLocal, "CAIXA", ComCLS.TextoCaixaECF, "C:\ms\dravedex\dravedex.ini", "", False)
                Else

                    ' The collected text is printed as a managerial report titled "Cancelamentos".
                    ' Success sets ECF_OK back to True.
                    If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Cancelamentos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") = True Then
                        Call FrmEvento()
                        ECF_OK = True
                    Else
                        ' The user may go on after a failed report. Answering No sets ECF_OK to
                        ' False and returns with the buffer kept, so the text is not lost.
                        If MsgBox("Ocorreu um erro ao imprimir o Gerencial no ECF, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.Yes Then
                            Call FrmEvento()
                            ECF_OK = True
                        Else
                            ECF_OK = False
                            Return False
                        End If

                    End If

                End If
                ' The buffer is cleared only after it was printed or the user chose to continue.
                ComCLS.TextoCaixaECF = ""
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' The Fim button closes the form only when AllowClose is set. encerrandoTela tells FrmClose
    ''' that the user asked to end the screen.
    ''' </summary>
    Private Sub btnFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFim.Click
        Try
            If AllowClose Then
                encerrandoTela = True
                FrmClose(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fecha o formulario de vendas verificando antes se o mesmo já foi encerrado ou não
    ''' </summary>
    Private Function FrmClose(Alerta As Boolean) As Boolean
        ' Holds the open item counter from txtContadorInteiros, which the counter modes check
        ' alongside the list.
        Dim wItemCount As Integer = 0
        Dim Result As Boolean = False

        Try
            ' Alerta = True skips every check and the confirmation; ValidaEmDigitacao uses this
            ' when the user is no longer connected.
            If Alerta = True Then

            Else
                ' InStr gives 0 when the text is missing, and 0 compares equal to False. So this
                ' branch covers modes that are neither counter nor contingency, where an open
                ' table blocks closing.
                If InStr(ComCLS.FrmVenda, "Balcão") = False And InStr(ComCLS.FrmVenda, "Contingência") = False Then
                    If C_dblCampo(txtMesa.Text) = 0 Then
                    Else
                        MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Return Result
                    End If

                Else
                    If IsNumeric(txtContadorInteiros.Text) Then
                        wItemCount = C_dblCampo(txtContadorInteiros.Text)
                    End If
                    ' In counter and contingency modes, any listed row or a nonzero item counter
                    ' means a sale is still open.
                    If lstProduto.Items.Count <> 0 Or wItemCount <> 0 Then

                        MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Return Result
                    End If

                End If

                If MsgBox("Encerrar essa tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Result = False
                    Return Result
                End If

            End If

            ' Without this flag the Closing handler cancels the close that Me.Close() starts
            ' below.
            Me.AllowClose2 = True

            ' For manual touch entry, ending the screen puts the mode back to "Balcão Touch",
            ' while any other close keeps the manual entry mode. Every other sale type clears the
            ' mode.
            If TipoVenda = "LancamentoManualTouch" And encerrandoTela Then
                ComCLS.FrmVenda = "Balcão Touch"
            ElseIf TipoVenda = "LancamentoManualTouch" And Not encerrandoTela Then
                ComCLS.FrmVenda = TipoVenda
            Else
                ComCLS.FrmVenda = Nothing
            End If


            Timer1.Enabled = False
            Result = True
            Me.Close()
            ' EncerraTelaVendas is raised only for a close the user confirmed, not for the forced
            ' close with Alerta.
            If Alerta = False Then
                EncerraTelaVendas = True
            End If

        Catch ex As Exception

        End Try

        Return Result
    End Function

    Private Function ValidaEmDigitacao() As Boolean
        Dim RValidaEmDigitação As Boolean = False
        Try

            ' Outside contingency, a faulty ECF blocks typing, unless TemBNF returns True.
            If ModoContingencia = False Then
                If ComCLS.UsandoECF = True And ECF_OK = False And Not TemBNF() Then
                    RetornoMesaMapa = Nothing
                    MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "PrireRix.net")
                    Return RValidaEmDigitação
                End If
            End If

            ' A user who is no longer connected forces the form to close without prompts, and
            ' typing is refused.
            If usuarioConectado(True, True) = False Then
                FrmClose(True)
                Return RValidaEmDigitação
            End If
            Select Case ComCLS.FrmVenda
                Case "Balcão Touch", "Contingência Touch"

                    ' A wide form with loyalty web both licensed and enabled skips the open-order
                    ' check.
                    If FrmSize() = True And Config.Licenca_FidelidadeWeb = True And Config.Config_Fidelidade_FidelidadeWeb = True Then
                        '' Não checa mesa 

                    Else

                        ' Both a listed row and a nonzero item counter count as an open order.
                        If lstProduto.Items.Count <> 0 Or C_dblCampo(txtContadorInteiros.Text) <> 0 Then
                            RetornoMesaMapa = Nothing
                            MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Return RValidaEmDigitação
                        End If
                    End If
                Case Else
                    ' Any mode that is not counter or contingency needs a table number of 0 before
                    ' typing goes on.
                    If C_dblCampo(txtMesa.Text) <> 0 Then
                        RetornoMesaMapa = Nothing
                        MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Return RValidaEmDigitação
                    End If
            End Select

            ' An exception reaches the end of the function and returns the default False.
            Return True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Every touch on these buttons resets the idle counter, and the two list buttons do so on
    ''' MouseMove instead. This keeps the screen lock in Timer2_Tick from starting.
    ''' </summary>
    Private Sub btnProduto1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto9.MouseDown, btnProduto8.MouseDown, btnProduto7.MouseDown, btnProduto6.MouseDown, btnProduto5.MouseDown, btnProduto4.MouseDown, btnProduto3.MouseDown, btnProduto24.MouseDown, btnProduto23.MouseDown, btnProduto22.MouseDown, btnProduto21.MouseDown, btnProduto20.MouseDown, btnProduto2.MouseDown, btnProduto19.MouseDown, btnProduto18.MouseDown, btnProduto17.MouseDown, btnProduto16.MouseDown, btnProduto15.MouseDown, btnProduto14.MouseDown, btnProduto13.MouseDown, btnProduto12.MouseDown, btnProduto11.MouseDown, btnProduto10.MouseDown, btnProduto1.MouseDown, btnPedido_IdentificaCliente.MouseDown, btnObservacoes9.MouseDown, btnObservacoes8.MouseDown, btnObservacoes7.MouseDown, btnObservacoes6.MouseDown, btnObservacoes5.MouseDown, btnObservacoes4.MouseDown, btnObservacoes3.MouseDown, btnObservacoes2.MouseDown, btnObservacoes18.MouseDown, btnObservacoes17.MouseDown, btnObservacoes16.MouseDown, btnObservacoes15.MouseDown, btnObservacoes14.MouseDown, btnObservacoes13.MouseDown, btnObservacoes12.MouseDown, btnObservacoes11.MouseDown, btnObservacoes10.MouseDown, btnObservacoes1.MouseDown, btnNPessoas.MouseDown, btnMudaOperador_FechaConta.MouseDown, btnListaSobe.MouseMove, btnListaDesce.MouseMove, btnRecebimento.MouseDown, btnFuncao.MouseDown, btnFim.MouseDown, btnDesconto.MouseDown, btnCardapio.MouseDown, btnCancelaUltimo.MouseDown, btnCancelaTudo.MouseDown, btnCancelaItem.MouseDown, btnTrocaProduto.MouseDown, btnTicketMedio.MouseDown, btnProdutoSobe.MouseDown, btnProdutoDesce.MouseDown, btnObservacoesSobe.MouseDown, btnObservacoesDesce.MouseDown, btnObservacaoDigitada.MouseDown, btnGrupoSobe.MouseDown, btnGrupoDesce.MouseDown, btnGrupo9.MouseDown, btnGrupo8.MouseDown, btnGrupo7.MouseDown, btnGrupo6.MouseDown, btnGrupo5.MouseDown, btnGrupo4.MouseDown, btnGrupo3.MouseDown, btnGrupo2.MouseDown, btnGrupo12.MouseDown, btnGrupo11.MouseDown, btnGrupo10.MouseDown, btnGrupo1.MouseDown
        Try
            TempoParado = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' Each tick adds 5 to the counter, and the Finally block sets the interval to 5000 ms.
            ' From a reset, ticks give 5, 10, … 60, so the thirteenth reaches 65, which is over
            ' 60, and locks the screen.
            TempoParado += 5
            If TempoParado > 60 Then
                ' The timer is stopped before FrmSenha runs so that no tick arrives while the
                ' password screen is open.
                Timer2.Enabled = False
                TempoParado = 0
                FrmSenha()
            End If
        Catch ex As Exception
        Finally
            Timer2.Interval = 5000
        End Try
    End Sub

    Private Sub btnProdutoSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdutoSobe.Click
        Try
            ' A page holds 36 product buttons when the observation panel is hidden and 24 when it
            ' is shown. Paging up stops at 0; from index 30 with 24 per page it gives 0, not -24.
            If Config.Config_Balcao_Nao_Usar_Observacao_Touch Then
                If IndexProduto - 36 <= 0 Then
                    Me.IndexProduto = 0
                Else
                    Me.IndexProduto -= 36
                End If
            Else
                If IndexProduto - 24 <= 0 Then
                    Me.IndexProduto = 0
                Else
                    Me.IndexProduto -= 24
                End If
            End If

            CarregaProduto(txtSubgrupoSelect.Text)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnProdutoDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdutoDesce.Click
        Try
            If Config.Config_Balcao_Nao_Usar_Observacao_Touch Then
                ' Paging down adds one page size, using the same 36/24 rule as paging up.
                Me.IndexProduto += 36
            Else
                Me.IndexProduto += 24
            End If

            CarregaProduto(txtSubgrupoSelect.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnObservacoesSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacoesSobe.Click
        Try
            ' Observations page 18 buttons at a time and stop at 0.
            If Me.ObservaçãoIndex - 18 <= 0 Then
                Me.ObservaçãoIndex = 0
            Else
                Me.ObservaçãoIndex -= 18
            End If

            ' With no subgroup selected, the best-selling observations are shown instead of the
            ' subgroup's own.
            If txtSubgrupoSelect.Text = "" Then
                CarregaObservaçãoMaisVendidos()
            Else
                CarregaObservação(False, "")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnObservacoesDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacoesDesce.Click
        Try
            Me.ObservaçãoIndex += 18
            If txtSubgrupoSelect.Text = "" Then
                CarregaObservaçãoMaisVendidos()
            Else
                CarregaObservação(False, "")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGrupoSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupoSobe.Click
        Try
            ' Groups page 12 buttons at a time and stop at 0 when paging up.
            If Me.GroupIndex - 12 <= 0 Then
                Me.GroupIndex = 0
            Else
                Me.GroupIndex -= 12
            End If

            CarregaSubgrupo()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnGrupoDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupoDesce.Click
        Try
            Me.GroupIndex += 12
            CarregaSubgrupo()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tells whether the last list row is a finished product entry. Its image index decides, and
    ''' the meaning of each index depends on the mode.
    ''' </summary>
    Private Function ProdutoFoiDigitado() As Boolean
        Dim Result As Boolean = False
        Try

            Dim Contador As String = lstProduto.Items.Count - 1
            ' An empty list leaves with Result still False.
            If lstProduto.Items.Count = 0 Then Result = False : Exit Function

            If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0 Then
                ' In counter and contingency modes, only image 2 on the last row means not typed.
                If GetLstImage(lstProduto, Contador) = 2 Then Result = False : Exit Function
            Else
                ' In the other modes, images 0 and 1 mean not typed. Image 2 means not typed only
                ' when the product column is not numeric.
                If GetLstImage(lstProduto, Contador) = 0 Or GetLstImage(lstProduto, Contador) = 1 Then Result = False : Exit Function
                If Not IsNumeric(GetLstTexto(lstProduto, Contador, ColunasLista.Col_Produto)) And GetLstImage(lstProduto, Contador) = 2 Then Result = False : Exit Function
            End If

            Result = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' True when the product column of row iCount contains "---"; InStr's nonzero position acts as
    ''' True.
    ''' </summary>
    Private Function YesUmSeparador(ByVal iCount As Integer) As Boolean
        Dim Result As Boolean = False
        Try

            If InStr(GetLstTexto(lstProduto, iCount, ColunasLista.Col_Produto), "---") Then
                Result = True
            Else
                Result = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Verifica se o item em questão possui observações acopladas, pecorre o de trás para frenta verificando se o item é uma observação
    ''' </summary>
    ''' <param name="itemCondimento">Condimento que será retirado, se houver mais de um condimento igual deve-se informar com 
    ''' Maximo de dois espaços em branco no final da string condimento</param>
    ''' <param name="ItemNumero">Ultimo Item meno 1 da lista</param>
    ''' <param name="mEsa">Numero da mesa</param>
    ''' <param name="CodigoCondimento">Codigo do Condimento, será utilizado para remoção no banco de dados</param>
    ''' <returns>True se o processo foi executado com sucesso e o False se houve algum problema durante o processo</returns>
    Private Function ProdutoCondimentoErase(ByVal itemCondimento As String,
                                            ByVal ItemNumero As Integer,
                                            ByVal mEsa As String,
                                            ByVal CodigoCondimento As String,
                                            ByVal ComADD As Boolean) As Boolean
        ' These stay Nothing when the backward scan reaches a separator or row 0 without finding a
        ' product or complement. The check before the update relies on that.
        Dim wLancamentoCodigo As String
        Dim wProdutoCodigo As String
        Dim Result As Boolean = False

        Try

            Dim Contador As Integer = 0
            Dim Cont As Integer = lstProduto.Items.Count
            Dim strSQL As String
            Dim X As Integer
            ' The scan goes from ItemNumero back to the nearest product or complement, which owns
            ' the condiment. It stops at a separator, since rows above one belong to another
            ' group.
            For X = ItemNumero To 0 Step -1
                If YesUmSeparador(X) Then Exit For
                If YesUmProduto(X) Then
                    wLancamentoCodigo = GetLstTexto(lstProduto, X, ColunasLista.Col_Item)
                    wProdutoCodigo = GetLstTexto(lstProduto, X, ColunasLista.ColCodigo)
                    Exit For
                End If
                If YesUmComplemento(X) Then
                    wLancamentoCodigo = GetLstTexto(lstProduto, X, ColunasLista.Col_Item)
                    wProdutoCodigo = GetLstTexto(lstProduto, X, ColunasLista.ColCodigo)
                    Exit For
                End If
                Contador = Contador + 1
            Next
            'Execute Produto_Seleciona_Observacao [Número da Mesa],[Contador Inteiros],[Código do Produto da Mesa]

            ''Se tiver código de produto e mesa código então posso remover o condimento do produto
            If C_dblCampo(CodigoCondimento) Then
                ' A nonzero condiment code deletes its row from Vendas Especiais, matched by
                ' product code, item counter and table. A failed delete returns False before any
                ' text is changed.
                If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Vendas Especiais] WHERE [Código Produto] = " & Util.Conversoes.Converters.C_numCampo(CodigoCondimento, False) & " AND [Contador Inteiros] = " & Util.Conversoes.Converters.C_numCampo(wLancamentoCodigo, False) & " AND [Mesa] = " & Util.Conversoes.Converters.C_numCampo(mEsa, False), False, True, False) Then
                    Return False
                End If
            End If

            ' The label-only path is taken only when ComADD is off, the label has text, the code
            ' is 0 and the owner item is the newest one. In every other case the stored
            ' observation is read back through the stored procedure.
            If ComADD Or Trim(lblObservacao.Text) = "" Or Not (C_dblCampo(CodigoCondimento) = 0 And C_dblCampo(wLancamentoCodigo) >= C_dblCampo(ItemContadorLast(False))) Then
                strSQL = "Execute Produto_Seleciona_Observacao "
                strSQL = strSQL & Util.Conversoes.Converters.C_numCampo(mEsa, False)
                strSQL = strSQL & "," & Util.Conversoes.Converters.C_numCampo(wLancamentoCodigo, False)
                strSQL = strSQL & "," & Util.Conversoes.Converters.C_numCampo(wProdutoCodigo, False)

            Else
                ' The "> " marker is dropped and one space added, then only the first match is
                ' removed from the upper-cased label. For example "> SEM SAL" turns "SEM SAL POUCO
                ' GELO" into "POUCO GELO".
                itemCondimento = Replace(itemCondimento, "> ", "") & Space(1)
                lblObservacao.Text = Replace(UCase(lblObservacao.Text), itemCondimento, "", 1, 1)

                Return True
            End If

            ' ComCLS.Retorno1 then holds the stored observation, which is used below; a failed
            ' read returns False.
            If Not ComCLS.CampoOptional(Config.ConexaoDados, strSQL, False, True, "Observação") Then
                Result = False
                Exit Function
            Else
                ' With ComADD the text is searched as given plus one space. Otherwise the "> "
                ' marker is dropped first.
                If ComADD = True Then
                    itemCondimento = itemCondimento & Space(1)
                Else
                    itemCondimento = Replace(itemCondimento, "> ", "") & Space(1)
                End If

                ''se as variáveis abaixo estiverem vazias (nulas), deixa de efetuar o UPDATE
                If IsNothing(wProdutoCodigo) Or IsNothing(wLancamentoCodigo) Then
                    Result = True
                    Exit Function
                End If
                ' As in the label path, Replace here removes only the first occurrence of the
                ' condiment from the stored observation. Its entries are joined by one space and
                ' the last one has none after it, so a space is added before the search.
                If ProdutoCondimentoUpdate(mEsa, wLancamentoCodigo, Replace(ComCLS.Retorno1 & Space(1), itemCondimento, "", 1, 1), wProdutoCodigo, False) = True Then
                    Result = True

                Else
                    Result = False
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Any close is refused until FrmClose sets AllowClose2. When the close is allowed, both timers
    ''' stop so no tick runs on a closing form.
    ''' </summary>
    Private Sub Frm_Balcao_Touch_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            If AllowClose2 Then
                Me.Timer1.Enabled = False
                Me.Timer2.Enabled = False
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the name/pending-sale dialog as modal, then reads the value it left in ComCLS. The
    ''' pending list needs a coupon and other screens need a name; either one empty gives False.
    ''' </summary>
    Public Function TelaNomePendente(ByVal FrmNome As String) As Boolean
        Dim Result As Boolean = False
        Try
            Dim frm As New FRM_Vendas_Balcao_Nomes
            frm.TpTela = FrmNome
            frm.ShowDialog()

            If FrmNome = "ListaPendentes" Then
                If ComCLS.CupomTelaBalcao = "" Then Return False
            Else
                If ComCLS.NomeTelaBalcao = "" Then Return False
            End If

            Result = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

        Return Result
    End Function
#End Region

    Private Sub btnRecebimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecebimento.Click
        Try

            ' The ECF date is compared only for a counter sale that is not an order, outside
            ' restaurant and area-query modes. A mismatch stops receipt before it begins.
            If InStr(ComCLS.FrmVenda, "Balcão") <> 0 And getPed() = False And Not Config.MODO_SISTEMA = ModoSistema.RestauranteColibri And Not Config.MODO_SISTEMA = ModoSistema.ConsultaArea Then
                If UsarECF.dataCompara(Config.Config_Perifericos_Modelo_ECF) = False Then
                    Exit Sub
                End If
            End If
            TelaEvitaErro()
        Catch ex As Exception

        End Try

        ' This block runs even if the first one threw, but not after the Exit Sub above. FrmTM
        ' always follows FrmRecebimento.
        Try
            FrmRecebimento()
            FrmTM()
        Catch ex As Exception

        End Try
    End Sub

End Class
