' Part of the touch counter-sale form: it cancels the whole current order or table, resets
' discount state after a cancel, and loads observations for best-selling subgroups. CancelaTudo
' takes one of several paths: no fiscal printer, counter sale with the printer unavailable, G-ECF,
' special regime, normal ECF, or a restaurant table. Each path ends by deleting the table's
' products through ComCLS.VendaExcluiProduto plus related cleanup. Only full success clears the
' form with FrmErase and ZeraValorCombo. The steps share lstProduto, txtMesa, ComCLS.FrmVenda and
' GuidVendaGravar.
Option Strict Off
Imports System.Drawing
Imports System.Windows.Forms
Imports TecladoTouch.FuncoesTeclado
Imports System.Math
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Publicas
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados
Imports ClassesDraveDex.enumeradores


Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Variáveis Globais"

#End Region


#Region "Verifica se existe Produto Lançado"
    ''' <summary>
    ''' Returns True only when the parameterless TemProduto overload is True and some ordinary row
    ''' in lstProduto comes after a row marked "-------". For example, rows [A, -------, B] give
    ''' True, while [A, B] or [A, -------] give False.
    ''' </summary>
    Public Overridable Function TemProduto(ByVal VendaNova As Boolean) As Boolean
        Dim Existe As Boolean = False
        Dim Cancelado As Boolean = False
        ' If the parameterless overload returns False, the list is never scanned and the result
        ' stays False.
        Dim Tem As Boolean = TemProduto()
        If Tem Then
            For Each itm As ListViewItem In lstProduto.Items
                ' A "-------" in the second column only raises the flag. A later ordinary row is
                ' what sets the result, and the loop then stops at the first such row.
                If itm.SubItems(1).Text = "-------" Then
                    Cancelado = True
                Else
                    If Cancelado Then
                        Existe = True : Exit For
                    End If
                End If
            Next
        End If
        TemProduto = Existe
    End Function
#End Region

#Region "Cancelar"
    ''' <summary>
    ''' Returns True only after every cancel step succeeds. Each early Exit Function leaves the
    ''' function's return value unassigned, so the caller gets False. exibe turns on the
    ''' confirmation prompts and the password check, and ForcaCancelamento skips the empty-counter
    ''' shortcut.
    ''' </summary>
    Private Function CancelaTudo(ByVal exibe As Boolean, Optional ByVal ForcaCancelamento As Boolean = False) As Boolean
        Dim Voltar As Boolean = False
        Dim Razao As String, conecta As String
        Try
            ' conecta is the local database when the terminal is offline. It is used only by the
            ' final CancelaProdutoCanceladoECF call of the counter ECF path.
            If FTPFlexivel.ComCLS.TerminalOffLine Then
                conecta = Config.ConexaoDadosLocal
            Else
                conecta = Config.ConexaoDados
            End If
            ' A non-numeric counter is overwritten with 0, so the zero test below treats it as
            ' empty.
            If Not IsNumeric(txtContador_ECF.Text) Then txtContador_ECF.Text = 0
            ' When both counters are zero and the cancel is not forced, nothing is cancelled. The
            ' form is cleared and the function returns False without touching the database or the
            ' ECF.
            If C_dblCampo(txtContador_ECF.Text) = 0 And C_dblCampo(txtContadorInteiros.Text) = 0 And Not ForcaCancelamento Then
                FrmErase(False)
                Exit Function
            Else
                If exibe Then
                    ' The question's wording depends on whether FrmVenda contains "Balcão" or
                    ' "Contingência". Answering No returns False before anything is changed.
                    If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0 Then
                        If MsgBox("Cancelar todo o pedido ?", MsgBoxStyle.Question + vbYesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                            'Cancela Todos os produtos da mesa atual
                        Else
                            Voltar = False : Exit Function
                        End If
                    Else
                        If MsgBox("Cancelar operação atual ?", MsgBoxStyle.Question + vbYesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                            'Cancela Todos os produtos da mesa atual
                        Else
                            Voltar = False : Exit Function
                        End If
                    End If
                End If
            End If
            Dim temp_ListaTipoesp As Boolean = False
            ' The password check and the reason text apply only when prompts are on, the mode is
            ' counter or contingency, and products are listed. Otherwise temp_ListaTipoesp stays
            ' False.
            If (InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0) And lstProduto.Items.Count <> 0 Then
                If exibe Then
                    If Config.Config_Balcao_Pedir_Senha_Cancelamento_F8 Then
                        If Not TelaPassword(False, "CANCELAMENTO F8 BALCAO", "Visualizar", True) Then
                            Voltar = False
                            Exit Function
                        End If
                    End If

                    temp_ListaTipoesp = True
                    Razao = "CANCEL. COMPLETO BALCÃO TOUCH"
                End If
            End If

            Util.Formulario.evento()

            ' The grouped tables are read before any deletion and are reused for the integration
            ' XML at the end.
            Dim lstgeralmesa As List(Of String) = ComCLS.ObterMesasAgrupadas(txtMesa.Text)

            ' Without an ECF, only the database is changed: products are deleted first, then
            ' CancelaProdutoCanceladoECF runs against ConexaoDados.
            If Not ComCLS.UsandoECF Then

                If TemProduto() Then
                    If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, txtMesa.Text, 0, Razao, temp_ListaTipoesp, Config.ConfigUsuarioNomeProvisorio, ConfigLoja, Now, Config.ConfigDataCaixa, 0, Config.ConfigEstado, ComCLS.FrmVenda, False, False, True, False, False, Me.GuidVendaGravar.ToString, "", "") Then
                        Voltar = False : Exit Function
                    End If
                End If

                If Not ComCLS.CancelaProdutoCanceladoECF(txtMesa.Text, Config.ConexaoDados, False) Then
                    Voltar = False : Exit Function
                End If

            Else '-------------------- Com ECF ou G-ECF

                ' Counter sales follow the coupon-cancel logic. Any other form type uses the
                ' restaurant-table branch below.
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    ' When the ECF is not OK, the operator may still cancel. In that case only the
                    ' same two database steps as the no-ECF path run, and No returns False.
                    If Not ECF_OK Then
                        If MsgBox("Não foi possível cancelar o cupom na ECF." & vbNewLine & vbNewLine & "Deseja mesmo cancelar a venda ?", MsgBoxStyle.Question + vbYesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                            If TemProduto() Then
                                If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, txtMesa.Text, 0, Razao, temp_ListaTipoesp, Config.ConfigUsuarioNomeProvisorio, ConfigLoja, Now, Config.ConfigDataCaixa, 0, Config.ConfigEstado, ComCLS.FrmVenda, False, False, True, False, False, Me.GuidVendaGravar.ToString, "", "") Then
                                    Voltar = False : Exit Function
                                End If
                            End If

                            If Not ComCLS.CancelaProdutoCanceladoECF(txtMesa.Text, Config.ConexaoDados, False) Then
                                Voltar = False : Exit Function
                            End If
                        Else
                            Voltar = False : Exit Function
                        End If

                    Else '--------------------- ECF OK

                        ' For G-ECF, validation must pass first. Product deletion then runs with
                        ' its eighteenth argument set to True, unlike the other calls, and is
                        ' followed by GravaBancoGECF. Any False result aborts.
                        If ComCLS.UsandoECF And Config.Config_Perifericos_Modelo_ECF.Equals("G-ECF") Then
                            If Not UsarECF.ValidaGECF(True, False) Then
                                Voltar = False : Exit Function
                            End If
                            If TemProduto() Then
                                If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, txtMesa.Text, 0, Razao, temp_ListaTipoesp, Config.ConfigUsuarioNomeProvisorio, ConfigLoja, Now, Config.ConfigDataCaixa, 0, Config.ConfigEstado, ComCLS.FrmVenda, False, False, True, False, True, Me.GuidVendaGravar.ToString, "", "") Then
                                    Voltar = False : Exit Function
                                End If
                            End If

                            If Not ComCLS.GravaBancoGECF(Config.ConexaoDados, False, "0020", Now, "", "", Config.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, txtMesa.Text, "", "", "", "", ComCLS.FrmVenda, "", 0, False, "", "", False, 0, 0, False, "", False, "0", "0", "0", "", 0, 0, Nothing, 0, False, False, True, Nothing, "0", Nothing, False, "Cartao", False) Then
                                Voltar = False : Exit Function
                            End If
                        Else
                            If Config.Config_Vendas_Regime_Especial Then
                                If Config.Config_Perifericos_Serie_ECF.Trim = "" Then
                                    ' Retries the printer check while TelaChecaECF returns True,
                                    ' the serial is still blank and the operator answers Yes. The
                                    ' loop ends once a serial appears, when the operator declines,
                                    ' or when TelaChecaECF returns False, and the cancel print is
                                    ' attempted either way.
                                    Do While TelaChecaECF(False, False)
                                        If Config.Config_Perifericos_Serie_ECF.Trim = "" Then
                                            If MsgBox("Erro ao verificar o ECF, tentar novamente ?", MsgBoxStyle.Question + vbYesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                                                'Continua
                                            Else
                                                Exit Do
                                            End If
                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                End If

                                If Not UsarECF.CupomImprimeCancelaECF(Config.Config_Perifericos_Modelo_ECF, ConfigLoja, txtMesa.Text, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.TerminalNumero, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, True, ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, False) Then
                                    Voltar = False : Exit Function
                                End If

                            Else
                                ' If the coupon cancel fails, the operator chooses whether the
                                ' sale is cancelled anyway. Answering No returns False.
                                If Not UsarECF.CancelaCupomECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.ConfigEstado, ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, GuidVendaGravar.ToString) Then
                                    If MsgBox("Não foi possível cancelar o cupom na ECF." & vbNewLine & vbNewLine & "Deseja mesmo cancelar a venda ?", MsgBoxStyle.Question + vbYesNo, Config.paf_nome) <> MsgBoxResult.Yes Then
                                        Voltar = False : Exit Function
                                    End If
                                End If

                                '-------------------------------------------------------

                                If TipoVenda = "LancamentoManualTouch" Then
                                    ' Texto stays empty unless ChecaCCFECF succeeds.
                                    Dim Texto As String = ""
                                    If UsarECF.ChecaCCFECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) Then
                                        ' With Option Strict Off, the returned value is subtracted
                                        ' numerically and stored back as text. For example, 124
                                        ' becomes "123", and any leading zeros are lost.
                                        Texto = UsarECF.RetornoTexto - 1
                                    End If

                                    ' This runs only for manual touch entries, after the ECF
                                    ' cancel step. A False result returns False.
                                    If Not ComCLS.EmiteImpressoBNF(txtMesa.Text, ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, ComCLS.NumeroBNF, 0, Config.CaixaNumero, ClienteEcfNfe.Nome, ClienteEcfNfe.CPF, txtSubtotal.Text, txtDesconto.Text, txtTotal.Text, 0, 0, 0, 0, 0, 0, 0, "999", "S", True, Texto) Then
                                        Voltar = False : Exit Function
                                    End If

                                End If
                            End If

                            ' The COO number and serial are read only when the ECF is OK and are
                            ' passed as VendaExcluiProduto's last two arguments. Otherwise both
                            ' stay empty.
                            If TemProduto() Then
                                Dim numero_Ecf1 As String = "", serieECF As String = ""
                                If ECF_OK Then
                                    If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                                        numero_Ecf1 = UsarECF.RetornoTexto
                                    End If
                                    serieECF = Config.Config_Perifericos_Serie_ECF
                                End If

                                If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, txtMesa.Text, 0, Razao, temp_ListaTipoesp, Config.ConfigUsuarioNomeProvisorio, ConfigLoja, Now, Config.ConfigDataCaixa, 0, Config.ConfigEstado, ComCLS.FrmVenda, False, False, True, False, False, GuidVendaGravar.ToString, serieECF, numero_Ecf1) Then
                                    Voltar = False : Exit Function
                                End If
                            End If

                            ' Unlike the other paths, this call uses conecta, so an offline
                            ' terminal writes to the local database.
                            If Not ComCLS.CancelaProdutoCanceladoECF(txtMesa.Text, conecta, False) Then
                                Voltar = False : Exit Function
                            End If

                        End If
                    End If
                Else
                    ' The restaurant ECF memory for the table is cleared only when the restaurant
                    ' ECF is enabled, special regime is off and ECF_OK holds. AndAlso skips
                    ' LimpaMemoriaECFRestaurante unless the earlier conditions are met, and its
                    ' failure aborts.
                    If Config.Config_Perifericos_ECF_Restaurante And Not Config.Config_Vendas_Regime_Especial AndAlso ECF_OK AndAlso Not LimpaMemoriaECFRestaurante(txtMesa.Text.Trim, 0, False, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial) Then
                        Voltar = False : Exit Function
                    End If

                    If lstProduto.Items.Count <> 0 Then
                        ' The happy-hour procedure receives the table number formatted by
                        ' crtNumero and runs before the product deletion.
                        Dim Sql As String = "Execute ItensHappyHour_DeleteF8 "
                        Sql &= Util.Conversoes.Converters.crtNumero(txtMesa.Text)
                        ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, Sql, False, True, False)

                        ' This deletion passes Nothing instead of the sale GUID, plus empty ECF
                        ' serial and number.
                        If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, txtMesa.Text, 0, Razao, temp_ListaTipoesp, Config.ConfigUsuarioNomeProvisorio, ConfigLoja, Now, Config.ConfigDataCaixa, 0, Config.ConfigEstado, ComCLS.FrmVenda, False, False, True, False, False, Nothing, "", "") Then
                            Voltar = False : Exit Function
                        End If
                    End If

                    If Config.Config_Perifericos_ECF_Restaurante And Not Config.Config_Vendas_Regime_Especial AndAlso ECF_OK Then
                        ' Reads the highest [Contador Inteiros] recorded for the table. If the
                        ' read fails, the function returns False.
                        If Not ComCLS.ProcuraCampoBD1("Inteiro", Config.ConexaoDados, "SELECT MAX([Contador Inteiros]) as [Inteiro] FROM [Movimentação] WHERE [Mesa] = " & crtNumero(txtMesa.Text), False, True) Then
                            Voltar = False : Exit Function
                        End If

                        ' The restaurant coupon is cancelled only when that maximum converts to 0.
                        ' For example, a maximum of 3 skips the call, and a failed cancel returns
                        ' False.
                        If Util.Conversoes.Converters.C_dblCampo(ComCLS.Retorno1) = 0 AndAlso Not UsarECF.CancelaCupomRestauranteECF(Config.Config_Perifericos_Modelo_ECF, txtMesa.Text, ComCLS.comTempECF, Config.ConexaoDados, Config.ConexaoDadosLocal) Then
                            Voltar = False : Exit Function
                        End If
                    End If
                End If

            End If

            ' Uses the grouped tables captured before the deletion.
            ComCLS.GeraArquivoXmlIntegracaoCatracaAcesso(txtMesa.Text, False, lstgeralmesa, False)

            ' The form is cleared and the discount state reset only after every step above has
            ' succeeded.
            FrmErase(False)
            ZeraValorCombo()
            Voltar = True
        Catch ex As Exception
            ' Any exception is shown to the operator and makes the cancel return False.
            Voltar = False
            MsgBox(ex.Message)
        End Try
        CancelaTudo = Voltar
    End Function

    ''' <summary>
    ''' Zeroes the discount-screen and combo discount totals and counters, rebuilds the combo table
    ''' and clears the loyalty-swap discount, so the next sale starts without discounts.
    ''' </summary>
    Private Sub ZeraValorCombo()

        contadorDescontoTelaDeDesconto = 0
        valorDescontoTelaDeDesconto = 0
        contadorDescontoProdutoCombo = 0
        valorDescontoProdutoCombo = 0

        comboDesconto.IniciaDataTableCombos()

        ComCLS.DescontoTrocaFidelidade = 0

    End Sub
#End Region
    ''' <summary>
    ''' Builds a comma-separated list of the distinct best-seller subgroups shown on the menu for
    ''' the current store. Each value goes through crtTexto, and the list is handed to
    ''' CarregaObservação with True. Exceptions are only shown in a message box.
    ''' </summary>
    Private Function CarregaObservaçãoMaisVendidos() As Boolean

        Try
            Dim Tabela As DataSet, cmd As String
            Dim sqlSelect As String = ""

            ' Only items that are shown on the menu, belong to ConfigLoja, have a non-zero
            ' best-seller order and are flagged as best sellers qualify. DISTINCT and ORDER BY
            ' keep each subgroup once and in alphabetical order.
            cmd = "SELECT Distinct([SubGrupo]) as 'SubGrupo' FROM [Estoque] WHERE [Não Exibir no Cardápio] = 0 AND [Loja] = " & ConfigLoja & " AND [Ordem Mais Vendidos] <> 0 AND [Mais Vendidos] = 1 ORDER BY [Subgrupo]"
            Tabela = ComCLS.RetornaDataSet(Config.ConexaoDados, cmd, False, True)

            For ind As Integer = 0 To Tabela.Tables(0).Rows.Count - 1
                ' Null subgroups are skipped. For example, rows BEBIDAS, null, LANCHES become
                ' crtTexto(BEBIDAS) and crtTexto(LANCHES), joined by a comma.
                If Not IsDBNull(Tabela.Tables(0).Rows(ind).Item("SubGrupo")) Then
                    If sqlSelect = "" Then
                        sqlSelect = crtTexto(Tabela.Tables(0).Rows(ind).Item("SubGrupo"))
                    Else
                        sqlSelect = sqlSelect & "," & crtTexto(Tabela.Tables(0).Rows(ind).Item("SubGrupo"))
                    End If
                End If
            Next

            If Not Tabela Is Nothing Then
                Tabela.Dispose()
            End If
            ' When no subgroup qualifies, CarregaObservação is not called at all.
            If sqlSelect <> "" Then
                CarregaObservação(True, sqlSelect)
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

End Class
