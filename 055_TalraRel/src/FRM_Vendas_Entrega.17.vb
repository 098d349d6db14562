' Drives part of the delivery sales screen. A numeric function code typed in the input box is
' dispatched to a screen or routine. Edited customer data is saved behind an access-right check. A
' phone number read from the IO3 caller line is fed into the normal input flow. Per-item
' observations in the product list can be edited, and active promotions and customer screens are
' opened. The code shares state through txtInputDado, the PBOperacoes status text, the item*
' snapshots of the loaded customer and fixed column positions in lstProduto.
Imports System.Drawing.Printing
Imports System.Drawing

Imports ClassesSelleRioNet.ClassesMDI
Imports ClassesSelleRioNet.ClassesCorreios
Imports ClassesSelleRioNet.ClassesConvenio
Imports ClassesSelleRioNet.iFood
Imports ClassesSelleRioNet.RappiDelivery
Imports ClassesSelleRioNet.iFood.iFoodClass

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Reads the code from txtInputDado and resets the input to "Telefone" mode before dispatching,
    ''' so each function starts from phone entry. For example, "36" opens TelaMapaEntregas(False),
    ''' while "13" or any other code without a Case shows "Função inválida". Several codes only show
    ''' an unavailable message.
    ''' </summary>
    Private Sub AnalisaFuncao()
        Try
            Dim strFuncao As String

            strFuncao = txtInputDado.Text
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Telefone", 50, "")

            Select Case UsarCLS.C_dblCampo(strFuncao)
                Case 0
                    GavetaDinheito(IO1, True)
                Case 1
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 2
                    TelaPAFECF()
                Case 3
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 4
                    CaixaFechaCtrlF()
                Case 5
                    AbreCardapio()
                Case 6
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 7
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 8
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 9
                    TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)
                Case 10
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 11
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 12
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 14
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 15
                    ContaAssinadaMenu()
                Case 22
                    CaixaRemove()
                Case 23
                    TelaVisualizaProdutoHora(True)
                Case 29
                    ' Code 29 checks only the TEF license, while 30, 34 and 35 also refuse when
                    ' Config_Perifericos_TEF_Dedicado is set. After the check passes, the input is
                    ' cleared and put back in "Telefone" mode before the TEF menu opens.
                    If Not Licenca_TEF Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Telefone", 50, "")
                    MenuTEFADM("GPDiscado")
                Case 30
                    If Not Licenca_TEF Or UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Telefone", 50, "")
                    MenuTEFCancelamento("GPDiscado")
                Case 31
                    TelaVisualizaCupons("CUPONS LOCAL", False)
                Case 33
                    TelaVisualizaCupons("ULTIMO CUPOM", False)
                Case 34
                    If Not Licenca_TEF Or UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Telefone", 50, "")
                    MenuTEFADM("Hipercard")
                Case 35
                    If Not Licenca_TEF Or UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Telefone", 50, "")
                    MenuTEFCancelamento("Hipercard")
                Case 36
                    TelaMapaEntregas(False)
                Case 37
                    AnalisaMais()
                Case 38
                    TelaValetesEstacionamento(True)
                Case 39
                    RelatorioLeituraX(txtInputDado)
                Case 40
                    ReducaoZ()
                Case 41
                    EscolhePrograma()
                Case 42
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 43
                    TelaVisualizaPedidosGeral(True)
                Case 44
                    TelaVisualizaResumo(True)
                Case 45
                    RelatorioFiscalData(txtInputDado, False)
                Case 46
                    RelatorioFiscalReducao(txtInputDado, False)
                Case 51
                    ClickTelaMesa()
                Case 52
                    ClickTelaCartao()
                Case 54
                    ClickTelaBalcao()
                Case 60
                    ValidaExecutavelTEF()
                Case 61
                    ValidaPingIP("", False)
                ' Codes 61 to 63 run the same connectivity check, each against a different host
                ' argument.
                Case 62
                    ValidaPingIP("www.sellerio.example", False)
                Case 63
                    ValidaPingIP("www.google.com.br", False)
                Case 97
                    TelaLicenca()
                Case 96
                    CallAplicativoRemoto()
                Case 98
                    ReimpressaoCaixasAntigos()
                Case 99
                    TelaRelatoriosDescritivos(True, False)
                Case 100
                    TelaSobre()
                Case Else
                    MsgBox("Função inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when there is nothing to save or the save succeeded. It returns False when
    ''' validation, permission or the database update fails, and also when an exception occurs,
    ''' because the initial False is never overwritten then.
    ''' </summary>
    Private Function ClienteUpdate() As Boolean
        ClienteUpdate = False
        Try
            ' ValidaCamposObrigatorio returning True means a required field is missing, so the
            ' function leaves with False.
            If ValidaCamposObrigatorio() Then Exit Function

            ' Compares each screen field with the item* snapshot taken when the customer was
            ' loaded. One changed field, such as a new complement, is enough to trigger a save of
            ' all fields.
            itemUpdateCliente = False
            If txtTelefone.Text <> itemTelefoneCliente Then itemUpdateCliente = True
            If txtTaxaCliente.Text <> itemTaxaCliente Then itemUpdateCliente = True
            If txtNome.Text <> itemNomeCliente Then itemUpdateCliente = True
            If txtCartaoCredito.Text <> itemCardCliente Then itemUpdateCliente = True
            If txtEndereco.Text <> itemEnderecoCliente Then itemUpdateCliente = True
            If txtNumero.Text <> itemNumeroCliente Then itemUpdateCliente = True
            If txtComplemento.Text <> itemComplementoCliente Then itemUpdateCliente = True
            If txtBairro.Text <> itemBairroCliente Then itemUpdateCliente = True
            If txtObs.Text <> itemObserverCliente Then itemUpdateCliente = True
            If txtCPF.Text <> itemClienteCPF Then itemUpdateCliente = True
            If txtCNPJ.Text <> itemClienteCNPJ Then itemUpdateCliente = True

            ' Records the logged-in user by default; this is replaced below by the provisional
            ' user when someone else authorises the change by password.
            itemOperadorCliente = UsarCLS.ConfigUsuarioNome

            If itemUpdateCliente Then
                ' A user without write rights on "CADASTRO DE CLIENTES" is asked for a password.
                ' Answer 2 to the prompt, or a failed TelaPassword, aborts without saving.
                If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE CLIENTES", UsarCLS.ConfigUsuarioCodigo, "", 0, 1, 0, 0) Then
                    If MontaMsgBox("Digite a senha para atualizar os dados do cliente !", 7, UsarCLS.paf_nome) = 2 Then ClienteUpdate = False : Exit Function
                    If TelaPassword(False, "CADASTRO DE CLIENTES", "Gravar", True) Then
                        itemOperadorCliente = UsarCLS.ConfigUsuarioNomeProvisorio
                    Else
                        ClienteUpdate = False
                        Exit Function
                    End If
                End If
                ' The update sends every field, changed or not, together with txtCodigo and
                ' itemBuscaLoja to identify the record.
                If Not UsarCLS.ClienteAtualizaEntrega(UsarCLS.ConexaoDados, itemOperadorCliente, txtTelefone.Text, txtTaxaCliente.Text, txtNome.Text, txtCartaoCredito.Text, txtEndereco.Text, txtNumero.Text, txtComplemento.Text, txtBairro.Text, txtObs.Text, txtCodigo.Text, itemBuscaLoja, txtCPF.Text, txtCNPJ.Text) Then
                    ClienteUpdate = False
                    Exit Function
                End If
            End If
            ClienteUpdate = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Mirrors the customer delivery fee into txtTaxaReal. An empty fee shows the formatted zero
    ''' price, so the real-fee box never stays blank.
    ''' </summary>
    Private Sub txtTaxa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxaCliente.TextChanged
        Try
            If txtTaxaCliente.Text = "" Then
                txtTaxaReal.Text = FormataPreco(0)
            Else
                txtTaxaReal.Text = txtTaxaCliente.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    '_________________________________________________________________________________________________________________LEITURA IO
    Private Sub IO3_IOQueueEvent(ByVal sender As Object, ByVal e As AxIOLib._DIOEvents_IOQueueEventEvent) Handles IO3.IOQueueEvent

        Try
            Dim Comp As Object
            Dim Inicio As String
            Dim Tamanho As String

            ' Ignores the event when no call identifier is configured or while the input box is
            ' disabled, for example while AlteraObsProduto has it locked.
            If UsarCLS.Config_Entrega_Identificador_Chamadas = "" Then Exit Sub
            If txtInputDado.Enabled = False Then Exit Sub
            Comp = IO3.ReadString(50)
            Telefone_Bina = Comp

            ' Stops further caller-line reading before the received text is processed.
            StopBinaDelivery()

            ' Only text containing an "E", in either case, is treated as a complete reading.
            If InStr(UCase(Comp), "E") > 0 Then

                ' Start position and length come from the config file, with defaults 3 and 8. Mid
                ' is 1-based, so a trimmed reading "ABCDEFGHIJKL" gives "CDEFGHIJ". A non-numeric
                ' setting makes CInt throw, and the error is shown in the Catch.
                Inicio = ReadConfig("Entregas", "BinaInicio", "3", UsarCLS.arqConfig)
                Tamanho = ReadConfig("Entregas", "BinaTamTexto", "8", UsarCLS.arqConfig)

                txtInputDado.Text = Mid(Trim(Telefone_Bina), CInt(Inicio), CInt(Tamanho))
                'Entra com a Bina
                AnalisaEnter()
                ' If AnalisaEnter moved the status away from "Telefone", the number was accepted
                ' and an order began, so the operator is told the order started automatically.
                If PBOperacoes.Text <> "Telefone" Then
                    MsgBox("Pedido automático iniciado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '_________________________________________________________________________________________________
    Private Sub PbMenuCadastro_Ruas_CEP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Ruas_CEP.Click
        Try
            ' The street/CEP register opens only when ValidaEmDigitacao allows it. Both paths
            ' reset the input box afterwards.
            If ValidaEmDigitacao(False) Then
                TelaCadastroRuasCEP(True, False, False)
            Else
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result of AlteraObsProduto is not used here; failures are already reported
    ''' inside it.
    ''' </summary>
    Private Sub ListaProdutos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduto.DoubleClick
        Try
            AlteraObsProduto()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Edits the observation of the selected product line and saves it. The list depends on fixed
    ''' columns: 0 is the product code, 6 the quantity and 9 the observation. ImageIndex 3 marks a
    ''' cancelled item, and 0 or 1 a closed one. The input box is disabled for the whole edit, and
    ''' Finally resets it on every exit path, including the early ones.
    ''' </summary>
    Private Function AlteraObsProduto() As Boolean
        AlteraObsProduto = False
        UsarCLS.RotinaErro = "AlteraObsProduto"
        Try
            Dim Codigo, Qtd As String
            Dim ImagemItem As Integer
            Dim Msg As String
            Dim Situacao As Boolean
            Dim i As Integer

            txtInputDado.Enabled = False
            If lstProduto.Items.Count = 0 Then AlteraObsProduto = False : Exit Function
            Situacao = False
            ' Takes the first selected row. After Exit For, i keeps that row's index, and the
            ' lines below rely on it.
            For i = 0 To lstProduto.Items.Count - 1
                'Pega certinho qual item foi selecionado
                If lstProduto.Items(i).Selected = True Then
                    Situacao = True
                    Exit For
                End If
            Next
            If Situacao = False Then AlteraObsProduto = False : Exit Function
            Qtd = lstProduto.Items(i).SubItems(6).Text.ToString
            ImagemItem = lstProduto.Items(i).ImageIndex

            If IsNumeric(Qtd) = False Then MontaMsgBox("Produto inválido!", 2, UsarCLS.paf_nome) : Exit Function
            If ImagemItem = 3 Then MontaMsgBox("Este item está cancelado!", 2, UsarCLS.paf_nome) : Exit Function

            If ImagemItem = 0 Or ImagemItem = 1 Then
                MontaMsgBox("Este produto já foi encerrado!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Codigo = lstProduto.Items(i).SubItems(0).Text.ToString
            Msg = lstProduto.Items(i).SubItems(9).Text.ToString

            ' Looks up the product's subgroup for the current store. If no value is found, the
            ' edit stops before any dialog opens.
            If UsarCLS.ProcuraCampoBD("Subgrupo", "", ConexaoFuncoesDados, "SELECT Subgrupo FROM Estoque WHERE [Código Produto] = " & Codigo & " AND Loja = " & UsarCLS.ConfigLoja, False) = False Then AlteraObsProduto = False : Exit Function

            ' Opens the observation dialog with UsarCLS.Retorno1, read after the subgroup lookup,
            ' and the current observation as its starting text. Cancelling ends the edit.
            If TelaExpliquePadrao("Observações", UsarCLS.Retorno1, Msg) = False Then AlteraObsProduto = False : Exit Function

            ' The list cell is updated only after the database accepts the change, so the screen
            ' and the stored observation stay in step. The stored text is kept as typed, while the
            ' cell shows it in upper case.
            If UsarCLS.ProdutoCondimentoUpdate(UsarCLS.ConexaoDados, itemNumero, Codigo, Qtd, UsarCLS.arzExpliquePadrao) = False Then
                MsgBox("Erro ao alterar observação do produto !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            Else
                lstProduto.Items(i).SubItems(9).Text = UCase(UsarCLS.arzExpliquePadrao)
            End If
            AlteraObsProduto = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    Private Sub ListaProdutos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduto.SelectedIndexChanged

    End Sub
    Private Sub PbMenuHistoricoCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuHistoricoCliente.Click
        Try
            AbreHistoricoCliente()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub AbreHistoricoCliente()
        Try
            ' Uses ModuloClienteCodigo and ModuloClienteLoja for the lookup; txtCodigo only
            ' decides whether a customer is loaded.
            If txtCodigo.Text <> "" Then TelaHistoricoCliente(ModuloClienteCodigo, ModuloClienteLoja)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True both when promotions were shown and when the check was skipped. Errors are
    ''' reported, and the function then returns False.
    ''' </summary>
    Public Function VerificaPromocoaDia(ByVal strConn As String) As Boolean
        UsarCLS.RotinaErro = "VerificaPromocoaDia"
        VerificaPromocoaDia = False
        Try

            Dim cnt As Integer, Data_Exp As String
            Dim Promos As System.Data.DataSet

            ' A numeric text in the first product row means the check is skipped and nothing is
            ' shown.
            If IsNumeric(lstProduto.Items(0).Text.ToString) = True Then
                VerificaPromocoaDia = True
                Exit Function
            End If

            Promos = New System.Data.DataSet
            Promos = UsarCLS.RetornaDataSet(strConn, "SELECT * FROM Promoções WHERE Ativa = 1 ORDER BY [Código Promoção]", False)
            ' Only active promotions are listed, ordered by code, and the text window opens only
            ' if at least one row exists.
            If Promos.Tables(0).Rows.Count <> 0 Then
                For cnt = 0 To Promos.Tables(0).Rows.Count - 1
                    ' Promotions with null text are skipped, but numbering uses the row index. If
                    ' only rows 0 and 2 have text, the output reads "PROMOCAO 1" then "PROMOCAO
                    ' 3".
                    If IsDBNull(Promos.Tables(0).Rows(cnt)("Texto Promoção")) = False Then
                        ' Each entry is the heading line, the promotion text and two blank lines
                        ' as separators.
                        Data_Exp = Data_Exp & "PROMOCAO " & cnt + 1 & ":" & UsarCLS.PulaLinhaImpressao
                        Data_Exp = Data_Exp + (Promos.Tables(0).Rows(cnt)("Texto Promoção") & UsarCLS.PulaLinhaImpressao)
                        Data_Exp = Data_Exp + UsarCLS.PulaLinhaImpressao
                        Data_Exp = Data_Exp + UsarCLS.PulaLinhaImpressao
                    End If
                Next
                TelaExibeTexto(":: Promoção do Dia ::", Data_Exp)

            End If
            ' Disposal is in its own Try, so a failure here cannot turn the result into False.
            Try
                Promos.Dispose()
            Catch ex As Exception
            End Try
            VerificaPromocoaDia = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    '-----------------------------------------------------------------------------------------------------------------------PED
    Private Sub PbMenuLancarProdutoCortesia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLancarProdutoCortesia.Click
        Try
            AbreProdutoCortesia()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub AbreProdutoCortesia()
        Try
            ' Opens the courtesy product screen only when a customer code is loaded, passing the
            ' module-level customer code and store.
            If txtCodigo.Text <> "" Then TelaLancaProdutoCortesia(True, False, ModuloClienteCodigo, ModuloClienteLoja)
        Catch ex As Exception
        End Try
    End Sub
    '----------------------------------------------------------------------------------------------------------
End Class
