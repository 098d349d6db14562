' Cancels either a single item or a whole sale shown in a ListView, keeping the screen, the
' database and the fiscal printer (ECF) in step. It first picks the target row, from the last row,
' the selected row or the whole sale, and checks that row's status. It then asks for a password
' and a reason, or offers to record waste, as the screen type and configuration require. Next it
' prints the cancellation slips and cancels the item on the ECF. Finally it marks the row with
' status 3, deletes the record through VendaExcluiProduto, and removes any complement rows that
' follow it. The module flag processandoCancalemto is raised for the whole run, and ECF_OK, also
' held outside this method, decides which ECF steps run.
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports ClassesDraveDex.Configuracoes
Imports Util.Conversoes.Converters
Imports ClassesDraveDex
Imports RenbeTia
Imports TorneVan
Imports TalraRel.FuncoesDados
Imports System.Data.SqlClient
Imports SelleRio.Produto

Partial Module FuncoesDados

    ''' <summary>
    ''' Returns True only when every step reaches the end. Each early exit, refusal or caught
    ''' exception leaves the result False. cancelouCupomECF is ByRef: ProdutoCancelaVendaImprime may
    ''' set it, and the caller sees the final value.
    ''' </summary>
    Public Function ProdutoCancelaVenda(ByVal Controle As System.Windows.Forms.ListView, ByVal itemNumero As String,
                                    ByVal ItemUltimo As Boolean, ByVal arzPWD As Boolean,
                                    ByVal Imprime As Boolean, ByVal Completo As Boolean,
                                    ByVal DelRow As Boolean, ByVal UF As String, ByVal TelaTP As String,
                                    ByVal CEHabilitado As Boolean, ByVal CECentral As Boolean, ByVal ConfiguracaoHappy As Boolean,
                                    ByVal GravaBalcaoF9 As Boolean, Optional ByVal Mesa As String = "0",
                                    Optional ByVal LabelContItens As Object = Nothing,
                                    Optional ByVal modoContingencia As Boolean = False, Optional ByVal comboDesconto As Combo = Nothing,
                                    Optional ByVal guidVendaGravar As String = Nothing, Optional ByRef cancelouCupomECF As Boolean = False,
                                    Optional ByVal FinalizouEspecial As Boolean = True) As Boolean
        ' Column 6 of each row holds the item number. Il counts the "--" rows found before the
        ' selected row. Qtde is the selected row's position among item rows, which is what
        ' CancelaItemECF expects.
        Dim produtoNumero As String, Il As Integer, Itens As Boolean, Qtde As String
        Dim MotivoCanc As String, CancelaEstoque As Boolean
        Dim ImprimeVenda As Boolean, objDesp As Desperdicio, Horario As String
        Dim varIdRegistroContingencia As Integer, itemSaiba As Boolean, cancelaItemF9 As Boolean, AdNumero As Integer, Indice As Integer
        Dim _flagHappyHour_Pedido As Boolean = False
        Dim flagVendaComEstoqueI As Boolean, flagVendaComEstoque As Boolean
        Dim cancelouProdutoECF As Boolean = False
        Dim cancelouAdicionalECF As Boolean = False

        ' The result defaults to False so that every Exit Function reports failure. The Finally
        ' block always clears processandoCancalemto again, even after an exception.
        ProdutoCancelaVenda = False
        processandoCancalemto = True

        Try

            ImprimeVenda = False : cancelouProdutoECF = False : Il = 0 : cancelouAdicionalECF = False
            ' An empty list shows a warning and returns False. The Finally block still runs.
            If Controle.Items.Count = 0 Then
                MsgBox("Lista sem itens para serem cancelados !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            End If

            ' A full cancellation skips row selection. Indice keeps its default of 0 and
            ' produtoNumero stays unset, so the later row updates act on the first row.
            If Completo Then
                CancelaEstoque = True
            Else
                ' The last row is taken as is. Otherwise the loop below stops at the first
                ' selected row.
                If ItemUltimo Then
                    Indice = (Controle.Items.Count - 1)
                Else
                    For Indice = 0 To Controle.Items.Count - 1
                        ' The "--" test runs before the selection test. A "--" row that is itself
                        ' selected would fail the numeric check below anyway.
                        If Controle.Items(Indice).SubItems.Item(6).Text.ToString = "--" Then Il = Il + 1
                        If Controle.Items(Indice).Selected Then Itens = True : Exit For
                    Next Indice

                    ' With nothing selected, the method returns False without any message.
                    If Not Itens Then Exit Function
                End If

                ' ImageIndex is used as the row status. 3 means already cancelled, and a last-item
                ' cancel accepts only 2 or 4.
                varIdRegistroContingencia = Controle.Items(Indice).ImageIndex
                produtoNumero = Controle.Items(Indice).SubItems.Item(6).Text.ToString
                ' Example: the selected row is at index 4 and one "--" row sits above it, so Qtde
                ' = 4 + 1 - 1 = "4".
                Qtde = CStr(Indice + 1 - Il)
                totItensFracaoCanc = 0
                ' Rows whose column 6 is not numeric (separator rows such as "--") cannot be
                ' cancelled. Only the last-item path explains why to the user.
                If Not IsNumeric(produtoNumero) Then
                    If ItemUltimo Then MsgBox("Não é possível cancelar último item !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
                If varIdRegistroContingencia = 3 Then MsgBox("Este item já está cancelado !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function

                ' Rows whose column 0 starts with "-------" count as adicional 0. Other rows take
                ' Col_Adicional through CInt, and a non-numeric value there throws into the
                ' general handler. AdNumero = 0 later enables the complement cleanup, and AdNumero
                ' = 1 is passed on as a Boolean.
                Dim subItem As String = "0"
                If Not Controle.Items(Indice).SubItems(0).Text.StartsWith("-------") Then subItem = Controle.Items(Indice).SubItems(ColunasLista.Col_Adicional).Text
                AdNumero = CInt(subItem)

                ' The happy-hour check runs only for regular rows, meaning column 0 starts with
                ' neither "-------" nor ">". It uses column 0 as the product code and column 6 as
                ' the item number.
                If Not Controle.Items(Indice).SubItems(0).Text.StartsWith("-------") And Not Controle.Items(Indice).SubItems(0).Text.StartsWith(">") Then _flagHappyHour_Pedido = claHappyHour.VerificaProdutoHappyHour(Convert.ToInt64(Controle.Items(Indice).SubItems(0).Text), Mesa, CInt(Convert.ToInt64(Controle.Items(Indice).SubItems(6).Text)))

                If ItemUltimo Then
                    ' Cancelling the last item is refused unless the row status is 2 or 4.
                    If varIdRegistroContingencia <> 2 And
                       varIdRegistroContingencia <> 4 Then _
                            MsgBox("Não é possível cancelar último item !", MsgBoxStyle.Exclamation, Config.paf_nome) : Return False
                    ' And binds tighter than Or here. The test is true for arzPWD, for a "Balcão"
                    ' screen with GravaBalcaoF9, or for a "Contingência" screen with
                    ' GravaBalcaoF9. In those cases stock is cancelled under a fixed reason.
                    If arzPWD Or Not InStr(TelaTP, "Balcão") = 0 And GravaBalcaoF9 Or Not InStr(TelaTP, "Contingência") = 0 And GravaBalcaoF9 Then _
                    CancelaEstoque = True : MotivoCanc = "CANCEL. ULTIMO BALCÃO"
                Else
                    ' The exact "Balcão" screen, or any screen containing "Contingência", cancels
                    ' stock with reason "DELETADO". Status 2 instead clears arzPWD, which sends
                    ' control to the waste branch below rather than the password branch.
                    If (TelaTP = "Balcão" Or Not InStr(TelaTP, "Contingência") = 0) Then
                        CancelaEstoque = True : MotivoCanc = "DELETADO"
                    ElseIf varIdRegistroContingencia = 2 Then
                        arzPWD = False
                    Else
                        CancelaEstoque = True
                    End If
                    ' Rows with status 2 never print a cancellation slip.
                    If varIdRegistroContingencia = 2 Then Imprime = False
                End If
                ' When no provisional user name is set, it falls back to the logged-in user name.
                ' Every later log and print uses this name.
                If String.IsNullOrEmpty(Config.ConfigUsuarioNomeProvisorio) Then Config.ConfigUsuarioNomeProvisorio = Config.ConfigUsuarioNome
            End If

            ' This branch runs without a password. It only offers to record the item as waste. aF
            ' marks Balcão and Contingência screens, which always qualify once waste recording is
            ' enabled.
            If arzPWD = False Then
                Horario = CStr(DateAndTime.Now)
                objDesp = New Desperdicio
                Dim str As String = ""
                str = Mesa
                Dim aF As Boolean = False
                If Not (InStr(TelaTP, "Balcão") = 0) Or Not (InStr(TelaTP, "Contingência") = 0) Then aF = True
                Dim codProduto As Double = Convert.ToDouble(Controle.Items(Indice).SubItems(0).Text.ToString)

                ' Waste is offered only when waste recording on cancellation is enabled and either
                ' the item is already closed or the screen is Balcão or Contingência. The reason
                ' dialog must be confirmed first; cancelling it returns False.
                If (objDesp.LancarDespedicioCancelamentoItem And objDesp.GetItemEncerrado(codProduto, itemNumero, produtoNumero)) Or
                   (cancelaItemF9 And objDesp.LancarDespedicioCancelamentoItem) Or
                   (aF And objDesp.LancarDespedicioCancelamentoItem) Then
                    If Not TelaMotivoCancelamentoShow(MotivoCanc) Then Return False
                    If produtoNumero <> "" And MsgBox("Lançar item como desperdício? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Desperdicio") = MsgBoxResult.Yes Then
                        ' Mesa goes through Convert.ToInt32, so a non-numeric table value throws.
                        flagVendaComEstoqueI = objDesp.TrataDisperdicio(Controle, CInt(produtoNumero), TelaTP, MotivoCanc, CStr(System.Convert.ToInt32(Mesa)), False, Config.ConfigUsuarioNomeProvisorio)
                    End If
                End If
            Else
                ' Passwords are asked only when FinalizouEspecial is True, which is its default. A
                ' full cancel asks only when configuration demands a password. Deleting a single
                ' product always asks, and a refused password returns False.
                If FinalizouEspecial Then
                    If Completo Then
                        If Config.Config_Vendas_Pedir_Senha_Cancelamento Then
                            If TelaPassword(False, "CANCELAMENTO COMPLETO (F9)", "Visualizar", True) Then
                                FrmEvento()
                            Else
                                Return False
                            End If
                        End If
                    Else
                        If TelaPassword(False, "DELETAR PRODUTO", "Visualizar", True) Then
                            FrmEvento()
                        Else
                            Return False
                        End If
                    End If
                End If

                ' With scheduled delivery enabled and licensed, the reason is asked for a non-last
                ' item only when VerificaSinalEmiteSangria returns False. Otherwise it is asked
                ' only when cancellation passwords are configured. The last-item path never asks
                ' here, because its reason was fixed above.
                If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                    objEP.clearMe()
                    objEP.ArmazenaPedido = ComCLS.CupomEntrega
                    If Not objEP.VerificaSinalEmiteSangria() Then
                        If Not ItemUltimo Then
                            If Not TelaMotivoCancelamentoShow(MotivoCanc) Then Return False
                        End If
                    End If
                Else
                    If Not ItemUltimo Then
                        If Config.Config_Vendas_Pedir_Senha_Cancelamento Then
                            If Not TelaMotivoCancelamentoShow(MotivoCanc) Then Return False
                        End If
                    End If
                End If

                ' The result of TrataDisperdicio here, flagVendaComEstoque, is what the printing
                ' steps below read. A full cancel skips both slips when it is True.
                objDesp = New Desperdicio
                If objDesp.LancarDespedicioCancelamentoItem And
                    produtoNumero <> "" Then
                    If MsgBox("Lançar item como desperdício?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Desperdício") = MsgBoxResult.Yes Then

                        flagVendaComEstoque = objDesp.TrataDisperdicio(Controle, produtoNumero, TelaTP, MotivoCanc, Convert.ToInt64(Mesa), False, Config.ConfigUsuarioNomeProvisorio)

                        ' For a regular row, the query looks for a child movement row on the same
                        ' table whose codProdutoPai and guidAdicional match a parent row. Its
                        ' Contador Inteiros must equal the row's Col_Item value. When a match
                        ' exists, the first pair of counters goes to BaixaItemHappyHour together
                        ' with the list's code and quantity.
                        If Not Controle.Items(Indice).SubItems(0).Text.StartsWith("-------") And
                            Not Controle.Items(Indice).SubItems(0).Text.StartsWith(">") Then
                            Dim SqlFilho As New Text.StringBuilder
                            SqlFilho.AppendLine(" SELECT pai.[Contador Unico] ContadorPai ")
                            SqlFilho.AppendLine("     ,filho.[Contador Unico] ContadorFilho ")
                            SqlFilho.AppendLine(" FROM [MOVIMENTAÇÃO] filho ")
                            SqlFilho.AppendLine(" INNER JOIN [MOVIMENTAÇÃO] pai ON filho.mesa = pai.mesa ")
                            SqlFilho.AppendFormat(" WHERE filho.MESA = {0} ", Convert.ToInt64(Mesa)).AppendLine()
                            SqlFilho.AppendLine("     AND pai.[Código Produto] = filho.[codProdutoPai] ")
                            SqlFilho.AppendLine("     AND pai.[guidAdicional] = filho.[guidAdicional] ")
                            SqlFilho.AppendFormat("     AND filho.[Contador Inteiros] = {0} ", ComCLS.C_intCampo(Controle.Items(Indice).SubItems(ColunasLista.Col_Item).Text))
                            SqlFilho.AppendLine("     AND ISNULL(filho.[CodProdutoPai], 0) > 0 ")

                            Dim dt As DataTable = ComCLS.GetDataTable(Config.ConexaoDados, SqlFilho.ToString, True)
                            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                                claHappyHour.BaixaItemHappyHour(C_dblCampo(Controle.Items(Indice).SubItems(ColunasLista.ColCodigo).Text), C_dblCampo(Controle.Items(Indice).SubItems(ColunasLista.Col_Qtde).Text), "S"c, ComCLS.C_intCampo(dt.Rows(0)("ContadorPai").ToString), ComCLS.C_intCampo(dt.Rows(0)("ContadorFilho").ToString), CInt(Mesa))
                            End If
                        End If

                    End If
                End If

                ' The time is taken again after the dialogs, so the prints and the deletion carry
                ' the moment of cancellation.
                Horario = CStr(DateAndTime.Now)
                ' A full cancel clears produtoNumero, and every later call that receives it then
                ' works on the whole sale. Either print failing returns False.
                If Completo Then
                    produtoNumero = ""
                    If Imprime And Not flagVendaComEstoque Then
                        If Not ComCLS.NumeroImprimeCancelamento(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", itemNumero, Config.ConfigUsuarioNomeProvisorio, Horario, TelaTP, MotivoCanc, False, "") Then Return False
                        If Not ComCLS.CancelamentoProducaoContaImprime(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", itemNumero, Config.ConfigUsuarioNomeProvisorio, Horario, TelaTP, MotivoCanc, False, "") Then Return False
                    End If
                Else
                    ' A single-item print failure ends the method with False.
                    If Imprime AndAlso Not ComCLS.CancelamentoPedidoImprime(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", itemNumero, produtoNumero, Config.ConfigUsuarioNomeProvisorio, Horario, TelaTP, MotivoCanc, 2, True, True, ComCLS.CupomTelaBalcao, ComCLS.NomeTelaBalcao, Config.TerminalNumero, AdNumero, Licenca_Terminal_Lancamento, False, _flagHappyHour_Pedido, flagVendaComEstoque, True) Then Exit Function
                End If

                ' In contingency mode no ECF report is printed. A Balcão screen outside the
                ' special regime, or an Entrega screen with central delivery, jumps straight to
                ' the shared cleanup. So do the PAF and PAF_RS modes.
                If Not modoContingencia Then
                    If (TelaTP = "Balcão" And Not Config.Config_Vendas_Regime_Especial) _
                        Or (TelaTP = "Entrega" And Config.Config_Entrega_Central_de_Entrega_Central) Then GoTo foraDoLoopEspecial
                    If ComCLS.TextoCaixaECF <> "" And Not getPed() Then
                        If (Config.MODO_SISTEMA = ModoSistema.PAF) Or (Config.MODO_SISTEMA = ModoSistema.PAF_RS) Then GoTo foraDoLoopEspecial

                        ' A successful management report sets ECF_OK True. On failure the user
                        ' chooses: No returns False, and Yes continues with ECF_OK False, which
                        ' changes the ECF branch taken below.
                        If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Cancelamentos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True, "") Then
                            FrmEvento() : ECF_OK = True
                        Else
                            If MsgBox("Ocorreu um erro ao imprimir o Gerencial no ECF, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") _
                                = MsgBoxResult.No Then ECF_OK = False : Exit Function Else FrmEvento() : ECF_OK = False
                        End If
                    End If
                End If
            End If

' Both the password branch and the non-password branch continue here, including the early jumps
' above.
foraDoLoopEspecial:

            ' The grouped tables are read before the sale is changed and are used at the end for
            ' the integration file.
            Dim MESAS_Agrupadas As List(Of String) = ComCLS.ObterMesasAgrupadas(itemNumero)

            If ComCLS.UsandoECF Then
                If Config.Config_Perifericos_ECF_Restaurante And
                   Not Config.Config_Vendas_Regime_Especial And ECF_OK = True Then
                    ' Status 2 rows are cleared from ECF memory with itemSaiba False, and all
                    ' other rows with True.
                    If varIdRegistroContingencia = 2 Then itemSaiba = False Else itemSaiba = True
                    If Not LimpaMemoriaECFRestaurante(itemNumero, produtoNumero, itemSaiba, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial) Then Return False
                Else
                    ' With precedence applied, this reads as: not special regime and ECF_OK, or
                    ' not special regime and contingency mode.
                    If Not Config.Config_Vendas_Regime_Especial And
                       ECF_OK Or
                       Not Config.Config_Vendas_Regime_Especial And
                       modoContingencia = True Then
                        If TelaTP = "Balcão" Or TelaTP = "Entrega" Or Not InStr(TelaTP, "Contingência") = 0 Then
                            ' An empty or missing item number becomes "0" before the ECF helpers
                            ' see it. This is the case for a full cancel.
                            If produtoNumero = Nothing Then produtoNumero = "0"
                            If produtoNumero.Length = 0 Then produtoNumero = "0"
                            cancelouProdutoECF = cancelaProdutoFracionado(Config.Config_Perifericos_Modelo_ECF, produtoNumero, Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConexaoDados, itemNumero, produtoNumero, 2, Controle, TelaTP)
                            cancelouAdicionalECF = cancelaProdutoComAdicional(Config.Config_Perifericos_Modelo_ECF, produtoNumero, Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConexaoDados, itemNumero, produtoNumero, 2, Controle, TelaTP, AdNumero = 1)
                            ' The item is cancelled by its Qtde position on the ECF only when
                            ' neither the fractional helper nor the adicional helper handled it,
                            ' on the exact Balcão screen and when getPed() is False. A failure
                            ' returns False.
                            If (Not cancelouProdutoECF And Not cancelouAdicionalECF) AndAlso (TelaTP = "Balcão" And Not getPed()) Then
                                If Not UsarECF.CancelaItemECF(Config.Config_Perifericos_Modelo_ECF, Qtde, Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF) Then Return False
                            End If
                        End If
                    ElseIf Not ECF_OK And TelaTP = "Entrega" Then
                        If String.IsNullOrWhiteSpace(produtoNumero) Then produtoNumero = "0"
                        cancelouProdutoECF = cancelaProdutoFracionado(Config.Config_Perifericos_Modelo_ECF, produtoNumero, Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConexaoDados, itemNumero, produtoNumero, 2, Controle, TelaTP)
                        cancelouAdicionalECF = cancelaProdutoComAdicional(Config.Config_Perifericos_Modelo_ECF, produtoNumero, Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConexaoDados, itemNumero, produtoNumero, 2, Controle, TelaTP, AdNumero = 1)
                    End If
                End If
            Else
                ' Without an ECF, the same helpers run for Balcão, Entrega and Contingência
                ' screens. Their results later decide whether list rows are removed.
                If TelaTP = "Balcão" Or TelaTP = "Entrega" Or Not InStr(TelaTP, "Contingência") = 0 Then
                    If produtoNumero = Nothing Then produtoNumero = "0"
                    If produtoNumero.Length = 0 Then produtoNumero = "0"
                    cancelouProdutoECF = cancelaProdutoFracionado(Config.Config_Perifericos_Modelo_ECF, produtoNumero, Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConexaoDados, itemNumero, produtoNumero, 2, Controle, TelaTP)
                    cancelouAdicionalECF = cancelaProdutoComAdicional(Config.Config_Perifericos_Modelo_ECF, produtoNumero, Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConexaoDados, itemNumero, produtoNumero, 2, Controle, TelaTP, AdNumero = 1)
                End If
            End If

            ' The row is marked cancelled (status 3) on screen before the database deletion. The
            ' subgroup is cleared and the excluded flag is set to "True" when those columns exist.
            ' A missing sub-item index raises ArgumentOutOfRangeException, which the first handler
            ' reports as "redo the operation".
            Controle.Items(Indice).ImageIndex = 3
            If Controle.Items.Item(Indice).SubItems.Item(ColunasLista.Col_Subgrupo) IsNot Nothing Then
                Controle.Items.Item(Indice).SubItems(ColunasLista.Col_Subgrupo).Text = ""
            End If
            If Controle.Items.Item(Indice).SubItems.Item(ColunasLista.Col_ItemExcluido) IsNot Nothing Then
                Controle.Items.Item(Indice).SubItems(ColunasLista.Col_ItemExcluido).Text = "True"
            End If
            ' Keeps the discount combo's table aligned with the list by removing the same row
            ' index.
            If Not comboDesconto Is Nothing Then comboDesconto.RemoveLinhaDataTable(Indice, Controle)

            ' Deletes the item, or the whole sale when produtoNumero is empty, from the local and
            ' central data. Stock is returned only if CancelaEstoque was set above.
            If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, _
                                             Config.ConexaoDados, _
                                             itemNumero, _
                                             produtoNumero, _
                                             MotivoCanc, _
                                             CancelaEstoque, _
                                             Config.ConfigUsuarioNomeProvisorio, _
                                             ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, _
                                             Horario, _
                                             Config.ConfigDataCaixa, _
                                             2, _
                                             UF, _
                                             TelaTP, _
                                             CEHabilitado, _
                                             CECentral, _
                                             True, _
                                             False, _
                                             False, _
                                             guidVendaGravar, _
                                             "", _
                                             "") Then
                ProdutoCancelaVenda = False : Exit Function
            End If

            ' May set cancelouCupomECF. A failed print returns False after the deletion has
            ' already happened.
            If ProdutoCancelaVendaImprime(itemNumero, TelaTP, cancelouCupomECF, guidVendaGravar) Then
                ImprimeVenda = True
            Else
                ProdutoCancelaVenda = False : Exit Function
            End If

            ' When the ECF coupon itself was cancelled, the COO read from the printer and the
            ' configured ECF serial are stored against guidVendaGravar. This happens only when
            ' both values are non-blank.
            If cancelouCupomECF AndAlso ECF_OK Then
                Dim _coo As String = ""
                Dim _serieECF As String = ""
                If ECF_OK Then
                    If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                        _coo = UsarECF.RetornoTexto
                    End If
                    _serieECF = Config.Config_Perifericos_Serie_ECF
                End If
                If Not String.IsNullOrWhiteSpace(_coo) And Not String.IsNullOrWhiteSpace(_serieECF) Then ComCLS.ProdutoCancelamentoAtualizarCOO(Config.ConexaoDados, guidVendaGravar, _serieECF, _coo)
            End If

            ' Indice is reused as the loop variable. After the loop it holds the index of the
            ' first non-cancelled row with the same item number, or Items.Count when there is
            ' none. The cleanup pass below starts from that value.
            For Indice = 0 To Controle.Items.Count - 1
                If Controle.Items(Indice).SubItems.Item(6).Text.ToString = produtoNumero And Not Controle.Items(Indice).ImageIndex = 3 Then
                    'REMOCAO DO COMPLEMENTO DO ITEM CANCELADO
                    If YesUmComplemento(Controle, Indice) Then
                        ' The condiment text is built as "C/ (" plus column 2 plus ") " plus
                        ' column 1. This is the same form used in the cleanup pass.
                        If ProdutoCondimentoErase(Controle, "C/ (" & GetLstTexto(Controle, Indice, 2) & ") " & GetLstTexto(Controle, Indice, 1),
                                                  Indice, Mesa, 0, True) = False Then
                            ProdutoCancelaVenda = False : Exit Function
                        End If
                    End If

                    ' The row is only re-marked on screen when it will not be deleted and no ECF
                    ' helper handled the cancellation. The short pause and Refresh make the change
                    ' visible.
                    If Not DelRow And Not cancelouProdutoECF And Not cancelouAdicionalECF Then
                        System.Threading.Thread.Sleep(300)
                        Controle.Items(Indice).ImageIndex = 3
                        Controle.Refresh()
                    End If
                    Exit For
                End If
            Next

            'Recalcula HAppyHours
            If DelRow Then
                If ConfiguracaoHappy AndAlso Not ComCLS.HappyCalculaDesconto(Config.ConexaoDados, itemNumero, ClasseFuncoesGerais.ConfigLoja) Then ProdutoCancelaVenda = False : Exit Function
                If Not ProdutoCarregaNumero(Controle, itemNumero, False, True) Then ProdutoCancelaVenda = False : Exit Function
            End If

            ' Runs only for a main product, not an adicional. The scan starts at Indice and
            ' removes the complement rows that follow the cancelled product. Once
            ' flagSegundaPassada is set, no row passes the outer test, so a jump back to
            ' InicioSegundaPassada lets the scan run out.
            If AdNumero = 0 Then
                Dim flagSegundaPassada As Boolean = False
InicioSegundaPassada:
                For y As Integer = Indice To Controle.Items.Count - 1
                    If (Controle.Items(y).SubItems.Item(6).Text.ToString = produtoNumero Or DelRow) And flagSegundaPassada = False Then
                        If DelRow = False Then
                            ' A cancelled complement row is removed directly. A cancelled
                            ' non-complement row moves y past itself and ends matching. With
                            ' DelRow, the list was already reloaded, so the flag is set at once.
                            If GetLstImage(Controle, y) = 3 Then
                                If YesUmComplemento(Controle, y) Then
                                    If Not cancelouProdutoECF AndAlso Not cancelouAdicionalECF Then
                                        Controle.Items.RemoveAt(y)
                                    End If
                                Else
                                    y += 1 : flagSegundaPassada = True
                                End If
                            End If
                        Else
                            flagSegundaPassada = True
                        End If

' VoltaLoop restarts the inner scan at the same y after a removal, because RemoveAt shifts the
' following rows up by one.
VoltaLoop:
                        Application.DoEvents()
                        For Ix As Integer = y To Controle.Items.Count - 1
                            ListaIndexSet(Controle, Ix)
                            ' The first row that has an image and is not a complement ends the
                            ' cleanup. Rows without an image (-1) or complement rows are
                            ' processed.
                            If GetLstImage(Controle, Ix) <> -1 And
                                Not YesUmComplemento(Controle, Ix) Then _
                            GoTo InicioSegundaPassada
                            If YesUmComplemento(Controle, Ix) Then
                                ListaIndexSet(Controle, Ix)
                                If ProdutoCondimentoErase(Controle, "C/ (" & GetLstTexto(Controle, Ix, 2) & ") " & GetLstTexto(Controle, Ix, 1),
                                                      Indice, Mesa, 0, True) = False Then
                                    ProdutoCancelaVenda = False : Exit Function
                                End If
                                ' Each complement is deleted from the database under its own
                                ' column 6 number, with the same reason, stock flag and time as
                                ' the main item.
                                If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, _
                                                             Config.ConexaoDados, _
                                                             itemNumero, _
                                                             Controle.Items(Ix).SubItems(6).Text.ToString, _
                                                             MotivoCanc, _
                                                             CancelaEstoque, _
                                                             Config.ConfigUsuarioNomeProvisorio, _
                                                             ClasseFuncoesGerais.ConfigLoja, _
                                                             Horario, _
                                                             Config.ConfigDataCaixa, _
                                                             2, _
                                                             UF, _
                                                             TelaTP, _
                                                             CEHabilitado, _
                                                             CECentral, _
                                                             True, _
                                                             False, _
                                                             False, _
                                                             guidVendaGravar, _
                                                             "", _
                                                             "") Then
                                    ProdutoCancelaVenda = False : Exit Function
                                End If
                                If Not LabelContItens Is Nothing AndAlso Not cancelouProdutoECF AndAlso Not cancelouAdicionalECF Then
                                    ' The item counter label is lowered by one, but never below 0,
                                    ' and only when the rows are really removed.
                                    If C_dblCampo(LabelContItens.Text) <> 0 Then LabelContItens.Text = C_dblCampo(LabelContItens.Text) - 1
                                End If
                            End If
                            If Not cancelouProdutoECF AndAlso Not cancelouAdicionalECF Then
                                Controle.Items.RemoveAt(Ix)
                                GoTo VoltaLoop
                            End If
                            ' When an ECF helper handled the cancellation, rows stay in the list.
                            ' Indice is moved forward so the restarted scan begins further on.
                            If Indice = y Then Indice = Indice + 1
                            GoTo InicioSegundaPassada
                        Next
                        GoTo InicioSegundaPassada
                    End If
                Next
            End If

            ' With precedence applied: when nothing was printed and the screen lacks either
            ' "Balcão" or "Contingência", the highest Contador Inteiros left for the table is
            ' read. A value of 0 marks the sale as printed.
            If (InStr(TelaTP, "Balcão") = 0 And ImprimeVenda = False) Or (InStr(TelaTP, "Contingência") = 0 And ImprimeVenda = False) Then
                If Not ComCLS.CampoOptional(Config.ConexaoDados, "SELECT MAX([Contador Inteiros]) as [Contador] FROM [Movimentação] WHERE [mEsa] = " & C_numCampo(itemNumero, False), False, True, "Contador") Then ProdutoCancelaVenda = False : Exit Function
                If C_dblCampo(ComCLS.Retorno1) = 0 Then ImprimeVenda = True
            End If

            ' Scrolls so that the last remaining row is visible after the removals.
            If Controle.Items.Count > 0 Then Controle.EnsureVisible(Controle.Items.Count - 1)

            ' The integration file is produced with the grouped tables captured before the
            ' changes.
            ComCLS.GeraArquivoXmlIntegracaoCatracaAcesso(itemNumero, False, MESAS_Agrupadas, False)

            ' This is the only path that returns True.
            Return True

        Catch ex As ArgumentOutOfRangeException
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
            MessageBox.Show("Item não cancelado corretamente! " & Environment.NewLine & "Refaça a operação!",
                            Config.paf_nome,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)
        Catch ex As Exception
            ' Any other error is logged with the last argument True and shows no message from this
            ' method. The result stays False.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        Finally
            ' Clears the processing flag on every exit path, including early returns and
            ' exceptions.
            processandoCancalemto = False
        End Try
    End Function

End Module
