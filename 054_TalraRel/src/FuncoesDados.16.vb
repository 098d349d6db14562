' Applies order discounts, checks access by temporarily switching the active user, opens a few
' screens, and moves one item from one table number to another. ValidaTipoDesconto picks a path
' from ComCLS.CodigoDesconto. That path either opens a dialog or runs TelaValidadorDesconto and
' then ValidaSubgrupoDesconto. Each path leaves its result in ComCLS.DescontoNormal, and for
' "PedidoVenda" the total is then split over the items of pedidoLOAD. Switching users needs
' UsuarioArmazenaLogado, then UsuarioTrocaLogado, then VoltaUsuarioLogado, in that order. Moving
' an item runs TransfereProdutoA (pick the row and ask a password), then TransfereProdutoB (check
' the destination and the ECF), then TransfereProdutoC (copy the rows and run Transfere_Item).
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports System.Data.SqlClient
Imports ClassesDraveDex.Configuracoes.Config
Imports Util.Conversoes.Converters


Partial Public Module FuncoesDados

    ''' <summary>
    ''' Order that receives each item's discount share in "PedidoVenda" mode. ValidaTipoDesconto and
    ''' ValidaSubgrupoDesconto use it without a Nothing check, so it must hold the current order
    ''' before either runs in that mode.
    ''' </summary>
    Public pedidoLOAD As Pedido

#Region "VALORES DOS DESCONTOS"

    ''' <summary>
    ''' Returns True only when the branch for the current discount code accepts and any split
    ''' succeeds. vlrConta is the account total as text and is also the divisor for the split. An
    ''' exception is logged and the result stays False.
    ''' </summary>
    Public Function ValidaTipoDesconto(ByVal mEsa As String, ByVal vlrConta As String) As Boolean
        ValidaTipoDesconto = False
        Try
            ' X1 opens the value dialog, which must leave a positive ComCLS.DescontoNormal; X2
            ' goes through client selection with the "Desconto" mode instead.
            If ComCLS.CodigoDesconto = "X1" Then
                If Not TelaValorDesconto(vlrConta) Then
                    ValidaTipoDesconto = False
                    Exit Function
                End If
            ElseIf ComCLS.CodigoDesconto = "X2" Then
                If Not TelaSelecionaClientePagamento("Desconto", vlrConta) Then
                    ValidaTipoDesconto = False
                    Exit Function
                End If
            ElseIf ComCLS.CodigoDesconto = "ZR" Then
            Else
                ' Any code other than X1, X2 and ZR is a registered discount: first its validator
                ' prompt, if the code needs one, then the subgroup/product calculation. ZR takes
                ' no prompt and keeps whatever DescontoNormal already holds.
                If Not TelaValidadorDesconto(ComCLS.CodigoDesconto) Then
                    ValidaTipoDesconto = False
                    Exit Function
                End If
                ' Returns False with DescontoNormal reset to zero when the code lists no subgroups
                ' or products, so a registered discount with an empty grade is rejected here.
                If Not ValidaSubgrupoDesconto(mEsa, ComCLS.CodigoDesconto, ClasseFuncoesGerais.ConfigLoja) Then
                    ValidaTipoDesconto = False
                    Exit Function
                End If
            End If

            ' The discount is spread over the items only for a PedidoVenda with a positive
            ' discount from X1, X2 or ZR. A registered discount has already set each item's share.
            If ComCLS.FrmVenda = "PedidoVenda" And ComCLS.DescontoNormal > 0 And (ComCLS.CodigoDesconto = "X1" Or ComCLS.CodigoDesconto = "X2" Or ComCLS.CodigoDesconto = "ZR") Then
                ' vlrConta is a String, so the division converts it implicitly. Example:
                ' DescontoNormal 10 and vlrConta "200" give 0.05, so an item totalling 80 gets a
                ' share of 4.
                Dim Porcentagem As Double = ComCLS.DescontoNormal / vlrConta
                Dim ValorDesc As Double = ComCLS.DescontoNormal
                Dim IdProduto As Integer

                ' Only items whose TipoNota is Venda, VendaConsignado or Nothing take a share;
                ' other items keep their current DescontoPedido.
                For Each Produto As ItemPedido In pedidoLOAD.Itens
                    Select Case Produto.TipoNota
                        Case TipoNota.Venda,
                             TipoNota.VendaConsignado,
                             TipoNota.Nothing

                            Produto.DescontoPedido = FormataPreco(Produto.Total * Porcentagem)
                            ValorDesc = ValorDesc - Produto.DescontoPedido
                            ' Remembers the last eligible item, which later absorbs any remainder
                            ' from formatting the shares.
                            IdProduto = Produto.SeqItemPedido
                    End Select
                Next


                ' If the formatted shares add up to 9.99 of a 10.00 discount, the remaining 0.01
                ' goes to the last eligible item, so the shares sum to DescontoNormal. Only a
                ' positive remainder is moved.
                If ValorDesc > 0 Then
                    Dim itemAjuste As ItemPedido = pedidoLOAD.RecuperaItemPedido(IdProduto)

                    itemAjuste.DescontoPedido += ValorDesc

                End If

            End If

            ' Reached only when every prompt and calculation in the chosen branch passed.
            ValidaTipoDesconto = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados")
        End Try
    End Function

#End Region

#Region "VALIDAÇÕES DESCONTOS"

    ''' <summary>
    ''' Reads the "Código Validador" flag of the discount type. If the flag is false, no prompt is
    ''' needed and the result is True. Otherwise the validator form must leave a non-blank
    ''' ComCLS.ValidadorDesconto. A failed lookup returns False.
    ''' </summary>
    Public Function TelaValidadorDesconto(ByVal CodigoDesconto As String) As Boolean
        TelaValidadorDesconto = False
        Try
            If Not ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Código Validador] FROM [Descontos Tipos] WHERE [Código Desconto] = " & crtNumero(CodigoDesconto), False, True, "Código Validador") Then
                TelaValidadorDesconto = False
                Exit Function
            Else
                ' CampoOptional delivers the looked-up column in ComCLS.Retorno1.
                If Not CBool2(ComCLS.Retorno1) Then
                    TelaValidadorDesconto = True
                    Exit Function
                End If

                Dim FRM_Desconto As New FRM_Validador_Desconto
                FRM_Desconto.ShowDialog()
                FRM_Desconto.Dispose()
                FrmEvento()

                ' The validator form reports back only through ComCLS.ValidadorDesconto; blank or
                ' whitespace means it was refused or cancelled.
                If (Trim(ComCLS.ValidadorDesconto)) <> "" Then
                    TelaValidadorDesconto = True
                    Exit Function
                Else
                    TelaValidadorDesconto = False
                End If
            End If
        Catch ex As Exception
            ' Errors are shown to the user instead of logged, and the result stays False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The discount dialog shows the account value and reports back only through
    ''' ComCLS.DescontoNormal. The result is True only when that value ends up above zero.
    ''' </summary>
    Public Function TelaValorDesconto(ByVal ValorConta As String) As Boolean
        TelaValorDesconto = False
        Try
            Dim FRM_Desconto As New FRM_Desconto
            FRM_Desconto.txtValorConta.Caption = ValorConta
            FRM_Desconto.ShowDialog()
            FRM_Desconto.Dispose()

            If CDbl2(ComCLS.DescontoNormal) > 0 Then
                TelaValorDesconto = True
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Turns a registered discount into money. Two stored procedures list its subgroups and product
    ''' codes. In "PedidoVenda" mode, SQL prices each order item; otherwise one sum is taken over
    ''' the table's movements. Both ComCLS totals are zeroed first, so any early exit leaves no
    ''' discount.
    ''' </summary>
    Public Function ValidaSubgrupoDesconto(ByVal mEsa As String, ByVal CodigoDesconto As String, ByVal arzLoja As String) As Boolean
        ValidaSubgrupoDesconto = False
        Try
            Dim conta As Integer = 0, iv As Integer = 0
            Dim Codigo As String = "", Codigo2 As String = ""
            ComCLS.DescontoObtido = 0
            ComCLS.DescontoNormal = 0
            Dim Ds As New DataSet


            ' captura sub-grupos
            Ds = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Subgrupos_Desconto_Carrega_Grade " & crtNumero(CodigoDesconto))
            ' Builds a quoted SQL list with embedded apostrophes doubled; rows A and B'C become
            ' 'A', 'B''C'. Null rows are skipped.
            For conta = 0 To Ds.Tables(0).Rows.Count - 1
                If Codigo = "" Then
                    If Not IsDBNull(Ds.Tables(0).Rows(conta).Item("Subgrupo")) Then
                        Codigo = "'" & Replace(Convert.ToString(Ds.Tables(0).Rows(conta).Item("Subgrupo")), "'", "''") & "'"
                    End If
                Else
                    If Not IsDBNull(Ds.Tables(0).Rows(conta).Item("Subgrupo")) Then
                        Codigo = Codigo & ", '" & Replace(Convert.ToString(Ds.Tables(0).Rows(conta).Item("Subgrupo")), "'", "''") & "'"
                    End If
                End If
            Next
            If Ds IsNot Nothing Then Ds.Dispose()

            ' captura códigos
            Ds = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Produtos_Desconto_Carrega_Grade " & crtNumero(CodigoDesconto))
            ' Product codes are joined unquoted, for example 10,25, because they go into a numeric
            ' IN list.
            For conta = 0 To Ds.Tables(0).Rows.Count - 1
                If Codigo2 = "" Then
                    If Not IsDBNull(Ds.Tables(0).Rows(conta).Item("Código Produto")) Then
                        Codigo2 = Convert.ToString(Ds.Tables(0).Rows(conta).Item("Código Produto"))
                    End If
                Else
                    If Not IsDBNull(Ds.Tables(0).Rows(conta).Item("Código Produto")) Then
                        Codigo2 = Codigo2 & "," & Convert.ToString(Ds.Tables(0).Rows(conta).Item("Código Produto"))
                    End If
                End If
            Next
            If Ds IsNot Nothing Then Ds.Dispose()

            ' A code with neither subgroups nor products grants nothing and returns False.
            If Codigo2 = Nothing And Codigo = Nothing Then
                ComCLS.DescontoObtido = 0
                ComCLS.DescontoNormal = 0
                Exit Function
            ElseIf Trim(Codigo2) = "" And Trim(Codigo) = "" Then
                ComCLS.DescontoObtido = 0
                ComCLS.DescontoNormal = 0
                Exit Function
            End If

            ' Order path: each item's discount comes from SQL and is written straight onto the
            ' item, so ValidaTipoDesconto does not split it again for registered codes.
            If ComCLS.FrmVenda = "PedidoVenda" Then
                Dim query As String = String.Empty
                query &= "SELECT SEQ_ITEM_PEDIDO AS SEQITEM "
                If Not String.IsNullOrWhiteSpace(ComCLS.ValorDesconto.ToString()) Then
                    ' Only items whose LEFT JOIN matched (Grupo not null) get TOTAL ×
                    ' ValorDesconto / 100; others get 0. The comma becomes a dot so a value such
                    ' as 12,5 is a valid SQL literal. Example: TOTAL 80 with 12,5 gives 10.
                    query &= ",CASE WHEN Grupo IS NOT NULL THEN (TOTAL * " & Replace(ComCLS.ValorDesconto.ToString, ",", ".") & ")/100 ELSE 0 END AS DESCONTO "
                End If
                query &= "FROM Pedido_Item I "
                query &= "LEFT JOIN Estoque E ON I.[Código Produto] = E.[Código Produto] "
                query &= "                    AND I.[Loja] = E.[Loja] "
                ' The subgroup/product filter sits in the join condition, so items that do not
                ' match still return rows and get a discount of 0.
                query &= "                    AND ("
                If Not String.IsNullOrWhiteSpace(Codigo) Then
                    query &= "E.Subgrupo IN (" & Codigo & ") "
                End If
                ' OR is added only when both lists are present, so the parentheses always hold one
                ' or two conditions.
                If Not String.IsNullOrWhiteSpace(Codigo) And Not String.IsNullOrWhiteSpace(Codigo2) Then
                    query &= "OR "
                End If
                If Not String.IsNullOrWhiteSpace(Codigo2) Then
                    query &= "E.[Código Produto] IN (" & Codigo2 & ") "
                End If
                query &= ") "
                query &= "WHERE ID_PEDIDO = " & pedidoLOAD.CodigoPedido.ToString()
                query &= "  AND (ID_TIPO_NOTA = 1 OR ID_TIPO_NOTA = 7) AND DESCONTO IS NOT NULL "

                Dim Valor As Decimal
                Dim id As Integer
                Dim Dt As DataTable

                Dt = ComCLS.CarregaDropGrid(Config.ConexaoDados, query, "")
                ' Each row overwrites that item's DescontoPedido and adds to both totals. After
                ' the loop, DescontoNormal is the sum of the item shares.
                For Each Linha As DataRow In Dt.Rows

                    id = Linha("SEQITEM")
                    Valor = Linha("DESCONTO")

                    Dim itemAtual As ItemPedido = pedidoLOAD.RecuperaItemPedido(id)
                    itemAtual.DescontoPedido = Valor

                    ComCLS.DescontoObtido += Valor
                    ComCLS.DescontoNormal += Valor
                Next

                ComCLS.ExpliqueDesconto = "DESCONTO CADASTRADO (" & ComCLS.NomeDesconto & ")"
                ValidaSubgrupoDesconto = True
                Exit Function
            End If

            ' Table path: sums quantity × price of the movements of mEsa whose product is in the
            ' listed subgroups or codes. The Estoque join is limited to the store arzLoja.
            Dim StrSubGrupos As String = ""
            StrSubGrupos &= "SELECT " & vbNewLine
            StrSubGrupos &= "    SUM(M.[Quantidade] * M.[Preço]) as [Total] " & vbNewLine
            StrSubGrupos &= "FROM " & vbNewLine
            StrSubGrupos &= "    [Movimentação] M " & vbNewLine
            StrSubGrupos &= "INNER JOIN " & vbNewLine
            StrSubGrupos &= "    [Estoque] E " & vbNewLine
            StrSubGrupos &= "ON " & vbNewLine
            StrSubGrupos &= "    M.[Código Produto] = E.[Código Produto] " & vbNewLine
            StrSubGrupos &= "WHERE " & vbNewLine
            StrSubGrupos &= "    M.[Mesa] = " & crtNumero(mEsa) & " AND ("
            If Codigo <> "" Then
                StrSubGrupos &= "E.[Subgrupo] IN (" & Codigo & ")"
            End If
            If Codigo <> "" And Codigo2 <> "" Then
                StrSubGrupos &= " OR "
            End If
            If Codigo2 <> "" Then
                StrSubGrupos &= "M.[Código Produto] IN (" & Codigo2 & ")"
            End If
            StrSubGrupos &= ")  AND E.[Loja] = " & crtNumero(arzLoja)

            ' If the sum cannot be read, the result is False and both totals stay at zero.
            If Not ComCLS.CampoOptional(Config.ConexaoDados, StrSubGrupos, False, True, "Total") Then
                ValidaSubgrupoDesconto = False
                Exit Function
            End If
            ' Example: matching total 250.00 and ValorDesconto 10 give 25.00, rounded to two
            ' decimal places.
            ComCLS.DescontoObtido = Math.Round(ComCLS.C_decCampo(ComCLS.Retorno1) * (ComCLS.C_decCampo(ComCLS.ValorDesconto) / 100), 2)
            ComCLS.DescontoNormal = ComCLS.DescontoObtido
            ComCLS.ExpliqueDesconto = "DESCONTO CADASTRADO (" & ComCLS.NomeDesconto & ")"
            ValidaSubgrupoDesconto = True


        Catch ex As Exception
            ' An exception in the order loop can leave partial sums in DescontoObtido and
            ' DescontoNormal while the result stays False.
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados")
        End Try
    End Function

#End Region

#Region "TRATAMENTO SENHAS"

    ''' <summary>
    ''' Saves the active user code and name so VoltaUsuarioLogado can restore them. It must run
    ''' before UsuarioTrocaLogado, or the saved values are lost.
    ''' </summary>
    Public Function UsuarioArmazenaLogado() As Boolean
        UsuarioArmazenaLogado = False
        Try
            ConfigUsuarioCodigoOriginal = ConfigUsuarioCodigo
            ConfigUsuarioNomeOriginal = ConfigUsuarioNome
            UsuarioArmazenaLogado = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Puts back the user saved by UsuarioArmazenaLogado.
    ''' </summary>
    Public Function VoltaUsuarioLogado() As Boolean
        VoltaUsuarioLogado = False
        Try
            ConfigUsuarioCodigo = ConfigUsuarioCodigoOriginal
            ConfigUsuarioNome = ConfigUsuarioNomeOriginal
            VoltaUsuarioLogado = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Makes the provisional user active. ConfigUsuarioCodigoProvisorio and
    ''' ConfigUsuarioNomeProvisorio are only read here.
    ''' </summary>
    Public Function UsuarioTrocaLogado() As Boolean
        UsuarioTrocaLogado = False
        Try
            ConfigUsuarioCodigo = ConfigUsuarioCodigoProvisorio
            ConfigUsuarioNome = ConfigUsuarioNomeProvisorio
            UsuarioTrocaLogado = True
        Catch ex As Exception
        End Try
    End Function

#End Region

#Region "CHAMADA DE TELAS"

    ''' <summary>
    ''' Utilizado para mostrar a tela de configurações gerais
    ''' </summary>
    ''' <returns>Boolean</returns>
    Public Function TelaConfiguracoesGeral() As Boolean
        TelaConfiguracoesGeral = False
        Try
            ' Waits (Wait = True) until the external configuration program exits. A launch failure
            ' raises an exception that is both shown and logged.
            Shell("C:\Ms\DraveDex\Uteis\Configuracoes.exe", AppWinStyle.NormalFocus, True)

            TelaConfiguracoesGeral = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Utilizado para mostrar a tela de procura de cartões da portaria
    ''' </summary>
    ''' <returns>Boolean</returns>
    Public Function TelaProcuraCartaoPortaria() As Boolean
        ' Saves the user first so the final restore works whether or not a password switched to
        ' another user.
        TelaProcuraCartaoPortaria = False
        Try
            If Not UsuarioArmazenaLogado() Then
                TelaProcuraCartaoPortaria = False
                Exit Function
            End If
            ' When the active user lacks the right, a valid password switches the active user to
            ' the provisional one for the time the form is open.
            If Not ComCLS.ChecaDireitoAcesso("PROCURA CARTÕES PORTARIA", ConfigUsuarioCodigo,, 0, 0, 0, 1) Then
                If Not TelaPassword(False, "PROCURA CARTÕES PORTARIA", "Visualizar", True) Then
                    TelaProcuraCartaoPortaria = False
                    Exit Function
                Else
                    If Not UsuarioTrocaLogado() Then
                        TelaProcuraCartaoPortaria = False
                        Exit Function
                    End If
                End If
            End If
            ' Skips ShowDialog when the form reports it is already open.
            If Not FRM_Procura_Cartao.FormAberto Then
                FRM_Procura_Cartao.ShowDialog()
            End If
            ' Restores the original user before returning success.
            If Not VoltaUsuarioLogado() Then
                TelaProcuraCartaoPortaria = False
                Exit Function
            End If
            TelaProcuraCartaoPortaria = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "MARCAÇÃO COM MOUSE"

    ''' <summary>
    ''' Item number picked by TransfereProdutoA from column 6 of the selected row; Nullo when no row
    ''' is selected.
    ''' </summary>
    Public arzNumeroInteiroTransfere As String
    Public Function TransfereProdutoA(ByVal Controle As ListView) As Boolean
        TransfereProdutoA = False
        Try
            arzNumeroInteiroTransfere = Nullo
            ' An empty list cannot supply an item, so the result is False.
            If Controle.Items.Count = 0 Then
                TransfereProdutoA = False
                Exit Function
            End If

            Dim conta As Integer
            ' Only the first selected row is used.
            For conta = 0 To Controle.Items.Count - 1
                If Controle.Items.Item(conta).Selected = True Then
                    arzNumeroInteiroTransfere = Controle.Items.Item(conta).SubItems.Item(6).Text.ToString
                    Exit For
                End If
            Next

            ' Fails when no row was selected or column 6 is not numeric.
            If Not IsNumeric(arzNumeroInteiroTransfere) Then
                TransfereProdutoA = False
                Exit Function
            End If

            ' The password step happens only when the configuration flag for item transfer is on.
            If Config_Vendas_Pedir_Senha_Transferencia_Item Then
                If Not TelaPassword(False, "TRANSFERÊNCIA DE ITEM", "Visualizar", True) Then
                    TransfereProdutoA = False
                    Exit Function
                End If
            End If

            TransfereProdutoA = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function TransfereProdutoB(OrigemNumero As String, _
                                      NumeroDestino As String, _
                                      ItemNumero As String, _
                                      ConnR As String, _
                                      Exibe As Boolean, _
                                      Periodo As String, _
                                      Usuario As String, _
                                      Loja As String, _
                                      dtCaixa As String, _
                                      Caixa As String, _
                                      dtHora As String, _
                                      WEB As Boolean, _
                                      UF As String, _
                                      TelaTP As String, _
                                      ConnL As String, _
                                      ComVLD As Boolean, _
                                      guidVendaGravar As String) As Boolean

        ' Erro holds the code of the failed check (1 to 4) and picks the message at finalerro.
        ' Checks run only when ComVLD is set; the ECF step and TransfereProdutoC follow.
        TransfereProdutoB = False
        Dim Erro As Double

        Try
            If ComVLD Then
                If NumeroDestino = "" Then
                    Erro = 1
                    GoTo finalerro
                End If
                If CDbl2(NumeroDestino) = 0 Then
                    Erro = 2
                    GoTo finalerro
                End If
                ' Compared as numbers, so "05" and "5" count as the same origin and destination.
                If CDbl2(OrigemNumero) = CDbl2(NumeroDestino) Then
                    Erro = 3
                    GoTo finalerro
                End If
                If Not ComCLS.ValidaNumeroMC(NumeroDestino, True, TelaTP) Then
                    TransfereProdutoB = False
                    Exit Function
                End If

                ' A non-blank answer from ValidaNumeroAgrupada means the destination belongs to a
                ' group. The number it leaves in ComCLS.Retorno1 becomes the real destination.
                If Trim(ComCLS.ValidaNumeroAgrupada(ConnR, NumeroDestino)) <> "" Then
                    NumeroDestino = ComCLS.Retorno1
                    FrmEvento()
                End If

                If ComCLS.ValidaNumeroFechado(ConnR, NumeroDestino) Then
                    Erro = 4
                    GoTo finalerro
                End If
            End If

            ' For a restaurant ECF outside the special regime, the fiscal device transfers first.
            ' If it fails, the function stops before TransfereProdutoC changes the database.
            If Config_Perifericos_ECF_Restaurante And Not Config_Vendas_Regime_Especial Then
                If ComCLS.UsandoECF Then
                    If Not UsarECF.TransfereMesaItemECFRestaurante(Config_Perifericos_Modelo_ECF, OrigemNumero, NumeroDestino, ClasseFuncoesGerais.ConfigLoja, ItemNumero, False, Nullo) Then
                        TransfereProdutoB = False
                        Exit Function
                    End If
                End If
            End If

            If TransfereProdutoC(ConnR, OrigemNumero, NumeroDestino, _
                                 ItemNumero, Periodo, Usuario, _
                                 Loja, dtCaixa, Caixa, dtHora, _
                                 WEB, UF, ConnL, guidVendaGravar) Then
                TransfereProdutoB = True
                Exit Function
            Else
                TransfereProdutoB = False
                Exit Function
            End If
' Reached only by GoTo. Exibe chooses a message box or the short padded text left in
' MENSAGEM_ERRO; any other code clears it to Nullo.
finalerro:
            If Exibe Then
                Select Case Erro
                    Case Is = 1
                        MsgBox("Informe o destino !", MsgBoxStyle.Exclamation, paf_nome)
                    Case Is = 2
                        MsgBox("Destino inválido !", MsgBoxStyle.Exclamation, paf_nome)
                    Case Is = 3
                        MsgBox("Transferência inválida, origem igual ao destino !", MsgBoxStyle.Exclamation, paf_nome)
                    Case Is = 4
                        MsgBox("Transferência inválida, destino fechado !", MsgBoxStyle.Exclamation, paf_nome)
                End Select
            Else
                Select Case Erro
                    Case Is = 1
                        MENSAGEM_ERRO = "Nao permitido ! "
                    Case Is = 2
                        MENSAGEM_ERRO = "Nao permitido ! "
                    Case Is = 3
                        MENSAGEM_ERRO = "Bloqueado !     "
                    Case Is = 4
                        MENSAGEM_ERRO = "Ja utilizado!   "
                    Case Is = 5
                        MENSAGEM_ERRO = "Nao gerado!     "
                    Case Else
                        MENSAGEM_ERRO = Nullo
                End Select
            End If
            TransfereProdutoB = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function TransfereProdutoC(StringConexaoR As String, _
                                      OrigemNumero As String, _
                                      NumeroDestino As String, _
                                      ItemNumero As String, _
                                      Periodo As String, _
                                      Usuario As String, _
                                      Loja As String, _
                                      dtCaixa As String, _
                                      Caixa As String, _
                                      dtHora As String, _
                                      TemWEB As Boolean, _
                                      UF As String, _
                                      StringConexaoL As String, _
                                      guidVendaGravar As String) As Boolean

        ' Moves one item: checks that the destination is open, copies each movement row of the
        ' item to it, and runs Transfere_Item. It then rechecks the origin and removes its
        ' grouping when nothing is left.
        TransfereProdutoC = False
        Dim dr As SqlDataReader
        Dim cm As SqlCommand
        Dim sql As String
        Dim cn As SqlConnection = Nothing

        Try
            ' ValidaNumeroAberto also sets ComCLS.NumeroInteiro, which the next step reads.
            If Not ComCLS.ValidaNumeroAberto(StringConexaoR, NumeroDestino) Then
                TransfereProdutoC = False
                Exit Function
            End If

            ' With a non-zero NumeroInteiro, the item's counter at the origin is moved to 9999.
            ' ItemNumero then becomes 9999, so the query and Transfere_Item use it. Otherwise a
            ' new ComCLS.NumeroSequencia is fetched.
            If CDbl2(ComCLS.NumeroInteiro) <> 0 Then
                If Not ComCLS.ItemContadorUpdateUm(StringConexaoR, OrigemNumero, ItemNumero, 9999, 0) Then
                    TransfereProdutoC = False
                    Exit Function
                Else
                    ItemNumero = 9999
                End If
            Else
                If ComCLS.ProcuraCampos1("Numero Sequencia", StringConexaoR, "Execute Vendas_Inserir_Produto_Seleciona_Sequencia", TemWEB) Then
                    ComCLS.NumeroSequencia = ComCLS.Retorno1
                Else
                    TransfereProdutoC = False
                    Exit Function
                End If
            End If

            cn = New SqlClient.SqlConnection(StringConexaoR)
            ' Rows with a null product, quantity, price or sequence are skipped. The first failed
            ' insert stops the transfer; the connection is closed in Finally.
            sql = "SELECT [Código Produto], [Quantidade], [Preço], [Numero Sequencia], [Nome Produto] FROM [Movimentação] WHERE [Mesa] = " & crtNumero(OrigemNumero) & " AND [Contador Inteiros] = " & crtNumero(ItemNumero) & " ORDER BY [Contador Inteiros]"
            cm = New SqlCommand(sql, cn)
            cn.Open()
            dr = cm.ExecuteReader()
            While dr.Read()
                If Not IsDBNull(dr("Código Produto")) And Not IsDBNull(dr("Quantidade")) And Not IsDBNull(dr("Preço")) And Not IsDBNull(dr("Numero Sequencia")) Then
                    If Not ComCLS.TransferenciaInsertProduto(StringConexaoR, OrigemNumero, NumeroDestino, dr("Código Produto"), dr("Quantidade"), _
                                                             dr("Preço"), dtHora, Periodo, Usuario, Loja, True, dtCaixa, Caixa, dr("Numero Sequencia"), _
                                                             TemWEB, UF, StringConexaoL, dr("Nome Produto"), False, guidVendaGravar) Then
                        TransfereProdutoC = False
                        Exit Function
                    End If
                End If
            End While


            Dim Comando As String = "Execute Transfere_Item "
            Comando &= C_numCampo(OrigemNumero)
            Comando &= "," & C_numCampo(NumeroDestino)
            Comando &= "," & C_numCampo(ItemNumero)
            ' Passes NumeroInteiro + 1, for example 4 when NumeroInteiro is 3.
            Comando &= "," & C_numCampo(C_dblCampo(ComCLS.NumeroInteiro) + 1)
            Comando &= "," & C_numCampo(ComCLS.NumeroSequencia)
            Comando &= "," & crtTextoNullo(guidVendaGravar)

            If Not DBUtil.QueryExecuteBD(StringConexaoR, Comando, TemWEB) Then
                TransfereProdutoC = False
                Exit Function
            End If


            ' Rechecks the origin so ComCLS.NumeroInteiro reflects what is left there.
            If Not ComCLS.ValidaNumeroAberto(StringConexaoR, OrigemNumero) Then
                TransfereProdutoC = False
                Exit Function
            End If


            ' A non-zero count means the origin is still in use. Otherwise, a grouped origin has
            ' its grouping deleted and the user is told.
            If CDbl2(ComCLS.NumeroInteiro) <> 0 Then
                TransfereProdutoC = True
                Exit Function
            Else
                ' verifica se tem somente um produto para deletar o agrupamento
                If ComCLS.ValidaNumeroAgrupamento(StringConexaoR, OrigemNumero, False) Then


                    If Not ComCLS.NumeroGroupDeleta(OrigemNumero, StringConexaoR, False) Then
                        TransfereProdutoC = False
                        Exit Function
                    Else
                        MsgBox("Nenhum produto sobrou na origem, o agrupamento foi desfeito !", MsgBoxStyle.Information, paf_nome)
                    End If
                End If
            End If
            TransfereProdutoC = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The connection opened for the reader is closed here on every exit, including early
            ' returns.
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Function


#End Region

End Module
