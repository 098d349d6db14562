' Cancels a counter or table sale on a touch sales form, and fills the form's grid of observation
' buttons from the database. CancelaTudo confirms with the operator and may ask for a password. It
' then takes one of three paths (non-fiscal, fiscal counter or fiscal table), calling the shared
' UsarCLS and UsarECF helpers to cancel the coupon and remove the order items before it clears the
' form. CarregaObservaçãoMaisVendidos gathers the best-seller subgroups and hands them to
' CarregaObservação, which pages the matching observations onto eighteen buttons. The paging
' offset ObservaçãoIndex is form state that CarregaObservação reads and may step back.
Imports System.Data.SqlClient

Imports Pelvatra.PowerTouch


Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form



#Region " Designer "

#End Region

    ''' <summary>
    ''' Returns True only after every required cancellation step succeeds and the form is erased.
    ''' Any step reporting False stops the chain there with False, and the later steps are not run.
    ''' The exibe flag controls both the confirmation prompt and whether a password may be
    ''' requested.
    ''' </summary>
    Private Function CancelaTudo(ByVal exibe As Boolean) As Boolean

        Try

            ' With a zero counter value the form is only erased. Exit Function leaves the result
            ' at its default False, so callers see False here too.
            If C_dblCampo(txtContador_ECF.Text) = 0 Then
                FrmErase(False)
                Exit Function
            End If


            ' The prompt text depends on whether UsarCLS.FrmVenda contains "Balcão" (counter
            ' sale). Answering No returns False before anything is cancelled.
            If exibe = True Then

                If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                    If MsgBox("Cancelar todo o pedido ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        CancelaTudo = False
                        Exit Function
                    End If
                Else
                    If MsgBox("Cancelar operação atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        CancelaTudo = False
                        Exit Function
                    End If
                End If

            End If

            ' Senha_OK and Motivo are set only when the password screen below succeeds. Otherwise
            ' Senha_OK stays False and Motivo stays Nothing when they are passed to
            ' VendaExcluiProduto.
            Dim Senha_OK As Boolean = False
            Dim Motivo As String

            If Not InStr(UsarCLS.FrmVenda, "Balcão") = 0 And Not lstProduto.Items.Count = 0 Then

                ' A password is asked for only when all of these hold: it is a counter sale with
                ' listed items, prompting is enabled and the configuration requires it. A refused
                ' password returns False.
                If exibe = True AndAlso UsarCLS.Config_Balcao_Pedir_Senha_Cancelamento_F8 Then

                    If Not TelaPassword(False, "CANCELAMENTO F8 BALCAO", "Visualizar", True) Then
                        CancelaTudo = False
                        Exit Function
                    Else
                        Senha_OK = True
                        Motivo = "CANCEL. COMPLETO BALCÃO TOUCH"
                    End If

                End If

            End If
            Util.Formulario.evento()

            ' Excluir a tabela de movimentação.
            'Pedidos Manuais
            If UsarCLS.UsandoECF = False Then

                ' Without a fiscal printer, items are removed through VendaExcluiProduto only if
                ' TemProduto reports any. CancelaProdutoCanceladoECF then runs for the table in
                ' either case.
                If TemProduto() Then
                    ' Adiciona um evento
                    If UsarCLS.VendaExcluiProduto(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtMesa.Text, 0, Motivo, Senha_OK, UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.ConfigLoja, Now, UsarCLS.ConfigDataCaixa, 0, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, False, False, True, False) = False Then
                        CancelaTudo = False
                        Exit Function
                    End If
                End If

                If UsarCLS.CancelaProdutoCanceladoECF(txtMesa.Text, UsarCLS.ConexaoDados, False) = False Then
                    CancelaTudo = False
                    Exit Function
                End If
            Else

                'Fiscal
                If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then

                    ' Counter sale with a fiscal printer. When ECF_OK is False, EmiteImpressoBNF
                    ' is called, and it needs a BNF number first. When ECF_OK is True, the coupon
                    ' is cancelled in a way chosen by printer model and regime.
                    If ECF_OK = False Then

                        ' A blank NumeroBNF must be supplied through TelaNotaFiscalNumero before
                        ' EmiteImpressoBNF runs. If that screen fails, the cancellation stops with
                        ' False.
                        If Trim(UsarCLS.NumeroBNF) = "" Then
                            If TelaNotaFiscalNumero() Then
                            Else
                                CancelaTudo = False
                                Exit Function
                            End If
                        End If

                        If UsarCLS.EmiteImpressoBNF(txtMesa.Text, UsarCLS.ConfigLoja, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal, UsarCLS.NumeroBNF, 0, UsarCLS.CaixaNumero, NomeClienteECF, CPFClienteECF, txtSubtotal.Text, txtDesconto.Text, txtTotal.Text, 0, 0, 0, 0, 0, 0, 0, 999, "S") = True Then
                        Else
                            CancelaTudo = False
                            Exit Function
                        End If
                    Else

                        ' The G-ECF model is first validated and then recorded through
                        ' GravaBancoGECF. Other models cancel through UsarECF:
                        ' CupomImprimeCancelaECF under the special regime, CancelaCupomECF
                        ' otherwise.
                        If UsarCLS.Config_Perifericos_Modelo_ECF.Equals("G-ECF") Then

                            ' Valida o GECF para ser acionado.
                            If UsarECF.ValidaGECF(True) = False Then
                                CancelaTudo = False
                                Exit Function
                            End If


                            If Not UsarCLS.GravaBancoGECF(UsarCLS.ConexaoDados, False, "0020", Now, UsarCLS.ConsultaNomePC(), "", UsarCLS.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, txtMesa.Text, "", "", "", "", UsarCLS.FrmVenda, "", 0, False, "", "", False, 0, 0, False, "") Then
                                CancelaTudo = False
                                Exit Function
                            End If

                        Else

                            'Verifica se é Regime Especial
                            If UsarCLS.Config_Vendas_Regime_Especial Then

                                If UsarECF.CupomImprimeCancelaECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConfigLoja, txtMesa.Text, UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.TerminalNumero, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, True, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal) = False Then

                                    CancelaTudo = False
                                    Exit Function
                                End If

                            Else

                                If UsarECF.CancelaCupomECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.ConfigEstado) = False Then
                                    CancelaTudo = False
                                    Exit Function
                                End If

                            End If

                        End If

                    End If


                    ' Adiciona um evento
                    If TemProduto() Then
                        ' After the fiscal cancellation, the items are removed and then
                        ' CancelaProdutoCanceladoECF runs, in the same order as the non-fiscal
                        ' path. A printer failure above therefore returns before the items are
                        ' touched.
                        If UsarCLS.VendaExcluiProduto(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtMesa.Text, 0, Motivo, Senha_OK, UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.ConfigLoja, Now, UsarCLS.ConfigDataCaixa, 0, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, False, False, True, False) = False Then
                            CancelaTudo = False
                            Exit Function
                        End If
                    End If


                    If UsarCLS.CancelaProdutoCanceladoECF(txtMesa.Text, UsarCLS.ConexaoDados, False) = False Then
                        CancelaTudo = False
                        Exit Function
                    End If

                Else

                    'Verifica se é o ECF do restaurante para cancelar o cupom da mesa, o caixa fica oculto
                    If UsarCLS.Config_Perifericos_ECF_Restaurante = True And Not UsarCLS.Config_Vendas_Regime_Especial Then

                        'Se o ECF estiver ok, ou seja, já foi impresso o cupom
                        If ECF_OK = True Then
                            ' Table sale with the restaurant printer outside the special regime.
                            ' When the coupon was already printed (ECF_OK), its memory is cleared
                            ' before the items are removed.
                            If Not LimpaMemoriaECFRestaurante(txtMesa.Text.Trim, 0, False, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial) Then
                                CancelaTudo = False
                                Exit Function
                            End If
                        End If

                    End If

                    'Limpeza do listview
                    If Not lstProduto.Items.Count = 0 Then

                        ' On this path items are removed when the list view has any, rather than
                        ' when TemProduto reports them as on the other paths.
                        If UsarCLS.VendaExcluiProduto(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtMesa.Text, 0, Motivo, Senha_OK, UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.ConfigLoja, Now, UsarCLS.ConfigDataCaixa, 0, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, False, False, True, False) = False Then
                            CancelaTudo = False
                            Exit Function
                        End If

                    End If

                    'Verifica se é o ECF do restaurante para cancelar o cupom da mesa, o caixa fica oculto
                    If UsarCLS.Config_Perifericos_ECF_Restaurante = True And Not UsarCLS.Config_Vendas_Regime_Especial Then

                        'Se o ECF estiver ok, ou seja, já foi impresso o cupom
                        If ECF_OK = True Then

                            ' Looks up the highest [Contador Inteiros] among this table's
                            ' [Movimentação] rows, with the value coming back through
                            ' UsarCLS.Retorno1. The lookup runs after the item removal above, so
                            ' it reads the table as that removal left it.
                            If Not UsarCLS.ProcuraCampoBD1("Inteiro", UsarCLS.ConexaoDados, "SELECT MAX([Contador Inteiros]) as [Inteiro] FROM [Movimentação] WHERE [Mesa] = " + crtNumero(txtMesa.Text), False) Then
                                CancelaTudo = False
                                Exit Function
                            End If

                            ' Only a zero result cancels the restaurant coupon. A nonzero maximum
                            ' leaves the coupon as it is and the method still succeeds.
                            If UsarCLS.C_dblCampo(UsarCLS.Retorno1) = 0 Then

                                If UsarECF.CancelaCupomRestauranteECF(UsarCLS.Config_Perifericos_Modelo_ECF, txtMesa.Text, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal) = False Then
                                    CancelaTudo = False
                                    Exit Function
                                End If

                            End If

                        End If

                    End If

                End If
            End If

            ' Reached only when every applicable step succeeded; the form is erased and True is
            ' returned.
            FrmErase(False)

            Return True
        Catch ex As Exception
            ' Any exception returns False after showing its message. Steps that had already
            ' completed are not undone.
            CancelaTudo = False
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Collects the best-seller subgroups of the current store and loads their observations. Only
    ''' stock rows shown on the menu, with [Mais Vendidos] = 1 and a nonzero [Ordem Mais Vendidos],
    ''' are counted.
    ''' </summary>
    Private Function CarregaObservaçãoMaisVendidos() As Boolean

        Dim Sql As String

        Dim db As DataSet
        Dim Linha As Integer

        Dim Grupos As String = ""

        Try

            Sql = "SELECT "
            Sql &= "Distinct([SubGrupo]) as 'SubGrupo' "
            Sql &= "FROM "
            Sql &= "[Estoque] "
            Sql &= "WHERE "
            Sql &= "[Não Exibir no Cardápio] = 0 AND [Loja] = " & UsarCLS.ConfigLoja & " AND [Ordem Mais Vendidos] <> 0 "
            Sql &= "AND [Mais Vendidos] = 1 "
            Sql &= "ORDER BY "
            Sql &= "[Subgrupo]"

            db = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, False)

            ' Builds a comma-separated list, with each name passed through crtTexto, for the IN
            ' clause in CarregaObservação. For example, subgroups A and B give crtTexto("A") & ","
            ' & crtTexto("B"). Null subgroups are skipped.
            For Linha = 0 To db.Tables(0).Rows.Count - 1

                If Not IsDBNull(db.Tables(0).Rows(Linha).Item("SubGrupo")) Then

                    If Grupos = "" Then
                        Grupos = crtTexto(CType(db.Tables(0).Rows(Linha).Item("SubGrupo"), String))
                    Else
                        Grupos = (Grupos & "," & crtTexto(CType(db.Tables(0).Rows(Linha).Item("SubGrupo"), String)))
                    End If

                End If

            Next

            If Not db Is Nothing Then db.Dispose()

            ' When no subgroup is found, CarregaObservação is not called, so the observation
            ' buttons keep whatever they showed before.
            If Not Grupos = "" Then

                CarregaObservação(True, Grupos)
                Exit Function

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills up to 18 observation buttons with one page of observations, skipping the first
    ''' ObservaçãoIndex rows of the query result. There is no Catch, so database errors reach the
    ''' caller after the Finally block closes the reader and connection.
    ''' </summary>
    Private Function CarregaObservação(Optional ByVal MaisVendidos As Boolean = False, Optional ByVal Subgrupos As String = "") As Boolean
        Dim cn As SqlClient.SqlConnection
        Dim Cont As Long
        Dim ContaObs As Long
        Dim cm As SqlClient.SqlCommand
        Dim Sql As String
        Dim dr As SqlClient.SqlDataReader

        Try

            ' When the configuration disables touch observations, the buttons are left untouched
            ' and True is returned. Otherwise they are cleared before loading.
            If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then
                Return True
            Else
                FrmEraseBotaoObservação()
            End If

            ' The outer loop repeats only when a page past the first comes back empty. It then
            ' steps ObservaçãoIndex back by 18 and queries again on a new connection.
            Do While True

                cn = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)

                ' Which query is used: all observations when they are not tied to subgroups; the
                ' distinct observations of the passed subgroup list for best sellers; otherwise
                ' the stored procedure for the subgroup in txtSubgrupoSelect.
                If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then
                    Sql = "SELECT [Observação] FROM Observações ORDER BY [Observação]"
                ElseIf MaisVendidos Then
                    Sql = "SELECT "
                    Sql &= vbTab & "Distinct(Observações.[Observação]) "
                    Sql &= "FROM  "
                    Sql &= vbTab & "[Observações Subgrupos] INNER JOIN Observações ON [Observações Subgrupos].[Código Observação] = Observações.[Código Observação] "
                    ' Subgrupos is pasted directly into the SQL text, so it has to be the
                    ' crtTexto-formatted list built by CarregaObservaçãoMaisVendidos.
                    Sql &= "WHERE [Subgrupo]  IN  (" & Subgrupos & ") "
                    Sql &= "ORDER BY Observações.[Observação]"
                Else
                    Sql = "Execute Observacoes_Carrega_Lista_Subgrupo " + crtTexto(txtSubgrupoSelect.Text)
                End If

                cm = New SqlClient.SqlCommand(Sql, cn)
                Cont = 1
                ContaObs = 0
                cn.Open()
                dr = cm.ExecuteReader

                ' Cont is the 1-based row number. Rows up to ObservaçãoIndex are skipped, and row
                ' Cont goes to button Cont - ObservaçãoIndex. For example, with ObservaçãoIndex =
                ' 18, row 19 fills button 1 and row 36 fills button 18, and then reading stops. A
                ' null value leaves its button as it was cleared.
                Do While (dr.Read())
                    If Cont >= (ObservaçãoIndex + 1) Then
                        ContaObs += 1
                        Select Case (Cont - ObservaçãoIndex)
                            Case 1
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes1.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 2
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes2.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 3
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes3.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 4
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes4.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 5
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes5.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 6
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes6.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 7
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes7.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 8
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes8.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 9
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes9.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 10
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes10.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 11
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes11.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 12
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes12.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 13
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes13.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 14
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes14.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 15
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes15.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 16
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes16.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 17
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes17.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case 18
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes18.Text = Primeira_Maiscula(dr(0))
                                End If
                            Case Else
                                If IsDBNull(dr(0)) = False Then
                                    PWBtObservacoes1.Text = Primeira_Maiscula(dr(0))
                                End If
                        End Select
                    End If
                    ' Stops after 18 buttons are filled, so at most one page is read per pass.
                    If ContaObs = 18 Then Exit Do
                    Cont = Cont + 1
                Loop

                ' Example: with 30 observations and ObservaçãoIndex = 36, no row is shown, so the
                ' index drops to 18 and the next pass puts rows 19 to 30 on buttons 1 to 12. At
                ' index 0 an empty result simply ends the loop.
                If ContaObs = 0 And ObservaçãoIndex > 0 Then
                    ObservaçãoIndex = ObservaçãoIndex - 18
                    cn.Close()
                Else
                    Exit Do
                End If
            Loop

            ' Reached after a page was loaded, or after the first page came back empty.
            CarregaObservação = True


        Finally
            ' Closes the reader and connection left open by the last pass, including when an
            ' exception was raised.
            If dr IsNot Nothing AndAlso dr.IsClosed = False Then dr.Close()
            If cn IsNot Nothing AndAlso cn.State = ConnectionState.Open Then cn.Close()
        End Try

    End Function

End Class
