' Looks up a delivery customer for the current store from a chosen field and search text, copies
' the matching row into the form's boxes and item* fields, and loads the customer's recent orders
' into the grid. When the stored procedure returns no row or several, the register or search
' screen settles on one customer, and the lookup is repeated by "Código Cliente". Except in
' delivery-person mode, a successful lookup also shows notices set by Config. TelaPesquisa is
' reached from the menu or from ClienteSelectRegistro, and FrmClearL empties the cached customer
' fields.
Imports Stimulsoft.Controls
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis Globais"

  #Region "Dados ref Telas de Busca de Clientes (ou outra denominação) "

  #End Region

#End Region

#Region "Propriedades Itens"

  #Region "Dados Telas de Clientes"


  #End Region

#End Region

#Region "Pesquisa Cliente"

    ''' <summary>
    ''' Returns True only when exactly one customer row ends up loaded and the last-orders grid step
    ''' has run; every failure path returns False, and an exception is reported and falls through to
    ''' the Boolean default False.
    ''' </summary>
    Private Function ClienteSelectRegistro(ByVal CampoBD As String, _
                                           ByVal TextoBusca As String, _
                                           ByVal Entregador As Boolean, _
                                           ByVal ModoBackGround As Boolean) As Boolean
        Try
            Dim xSQL As String
            Dim ds As DataSet
            Dim ModoBuscaTela As String
            Dim xCpfBusca As String = "0"
            Dim CaminhoHist As String = Nothing

            ' ModoBuscaTela is the column label passed as the procedure's first argument; the
            ' search text and itemBuscaLoja limit the match to one store.
            ModoBuscaTela = CampoBD
            xSQL = "Execute Cadastro_Portaria_Seleciona_Cliente "
            xSQL = xSQL & crtTexto(ModoBuscaTela)
            xSQL = xSQL & "," & crtTexto(TextoBusca)
            xSQL = xSQL & "," & crtNumero(itemBuscaLoja)

            ds = New DataSet
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, xSQL, False, True)

            ' The row count picks the path: 0 rows goes to the register screen (or fails), 1 row
            ' is used as is, and 2 or more rows go to the search screen.
            Select Case ds.Tables(0).Rows.Count
                Case 0
                    ' A delivery-person lookup may not create a customer, so an empty result ends
                    ' here, silently when ModoBackGround is True.
                    If Entregador = True Then
                        If ModoBackGround = False Then
                            MontaMsgBox("Cliente nao encontrado !", 2, Config.paf_nome)
                        End If
                        Return False
                    Else
                        ' The register screen is expected to leave the new customer's code in
                        ' txtInputDado, which the query below uses to reload that customer.
                        If TelaCadastro(txtInputDado.Text, False, "", ModoBackGround) = False Then
                            Return False
                        End If

                        xSQL = "Execute Cadastro_Portaria_Seleciona_Cliente "
                        xSQL = xSQL & crtTexto("Código Cliente")
                        xSQL = xSQL & "," & crtTexto(txtInputDado.Text)
                        xSQL = xSQL & "," & crtNumero(itemBuscaLoja)

                        ' The first result set is released before ds is replaced by the reload.
                        ds.Dispose()
                        ds = ComCLS.RetornaDataSet(Config.ConexaoDados, xSQL, False, True)

                    End If

                ' A single match needs no selection and goes straight to the field copy below.
                Case 1

                Case Else

                    ' When several customers match, the user picks one, and the query below
                    ' reloads it by code from txtInputDado.
                    If TelaPesquisa(txtInputDado.Text, False) = False Then
                        Return False
                    End If

                    xSQL = "Execute Cadastro_Portaria_Seleciona_Cliente "
                    xSQL = xSQL & crtTexto("Código Cliente")
                    xSQL = xSQL & "," & crtTexto(txtInputDado.Text)
                    xSQL = xSQL & "," & crtNumero(itemBuscaLoja)

                    ds.Dispose()
                    ds = ComCLS.RetornaDataSet(Config.ConexaoDados, xSQL, False, True)

            End Select

            ' Guards the field copy when the reload by code also finds nothing.
            If ds.Tables(0).Rows.Count = 0 Then
                Return False

            End If

            ' Each column is copied only when it is not DBNull, so a null value leaves whatever
            ' the control held before.
            If IsDBNull(ds.Tables(0).Rows(0)("Telefone")) = False Then
                txtTelefone.Text = Convert.ToString(ds.Tables(0).Rows(0)("Telefone"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Código Cliente")) = False Then
                txtCodigo.Text = Convert.ToString(ds.Tables(0).Rows(0)("Código Cliente"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Taxa Entrega")) = False Then
                txtTaxaCliente.Text = FormataPreco(Convert.ToString(ds.Tables(0).Rows(0)("Taxa Entrega")))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Nome Cliente")) = False Then
                txtNome.Text = Convert.ToString(ds.Tables(0).Rows(0)("Nome Cliente"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Cartão de Crédito")) = False Then
                txtCartaoCredito.Text = Convert.ToString(ds.Tables(0).Rows(0)("Cartão de Crédito"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Endereço")) = False Then
                txtEndereco.Text = Convert.ToString(ds.Tables(0).Rows(0)("Endereço"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Bairro")) = False Then
                txtBairro.Text = Convert.ToString(ds.Tables(0).Rows(0)("Bairro"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Observação")) = False Then
                txtObs.Text = Convert.ToString(ds.Tables(0).Rows(0)("Observação"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Cheque Sem Fundo")) = False Then
                ' Bit-like columns pass through their string form before CBool, so the stored text
                ' must convert to a Boolean or the outer Catch handles the error.
                itemChequeFundo = CBool(Convert.ToString(ds.Tables(0).Rows(0)("Cheque Sem Fundo")))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Observação Bloqueio")) = False Then
                itemObserverBloqueio = Convert.ToString(ds.Tables(0).Rows(0)("Observação Bloqueio"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Não aceitar Pendura")) = False Then
                itemNaoAceitarPendura = CBool(Convert.ToString(ds.Tables(0).Rows(0)("Não aceitar Pendura")))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Pontos")) = False Then
                txtPontos.Text = FormataPreco(Convert.ToString(ds.Tables(0).Rows(0)("Pontos")))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("CPF")) = False Then
                txtCPF.Text = Convert.ToString(ds.Tables(0).Rows(0)("CPF"))
            End If

            ' Tipo_Pessoa is used directly as the combo index, and a null value clears the
            ' selection with -1.
            If IsDBNull(ds.Tables(0).Rows(0)("Tipo_Pessoa")) = False Then
                cbTipoPessoa.SelectedIndex = CInt(ds.Tables(0).Rows(0)("Tipo_Pessoa"))
            Else
                cbTipoPessoa.SelectedIndex = -1
            End If

            ' The document box takes the CPF for "Física" and the CGC for any other combo text, so
            ' the combo index must be set before this step.
            If cbTipoPessoa.Text = "Física" Then
                If IsDBNull(ds.Tables(0).Rows(0)("CPF")) = False Then
                    txtDocumento.Text = Convert.ToString(ds.Tables(0).Rows(0)("CPF"))
                End If
            Else
                If IsDBNull(ds.Tables(0).Rows(0)("CGC")) = False Then
                    txtDocumento.Text = Convert.ToString(ds.Tables(0).Rows(0)("CGC"))
                End If
            End If

            ' Removes ".", "-" and "/" from the CPF, for example "123.456.789-01" becomes
            ' "12345678901", so the digits can be parsed as an Int64 key.
            If ComCLS.VerificarSocioTorcedor() Then
                xCpfBusca = txtCPF.Text.Replace(".", "").Replace("-", "").Replace("/", "")
                ' An empty CPF is replaced by "0" so Convert.ToInt64 gets a number and the lookup
                ' below is skipped.
                If xCpfBusca = "" Then xCpfBusca = "0"
                If Convert.ToInt64(xCpfBusca) > 0 Then
                    ComCLS.SocioTorcedor.AssociadoAtual = ComCLS.SocioTorcedor.EncontrarAssociado(Convert.ToInt64(xCpfBusca))
                    ' When no associate is found, an empty Associado is stored instead of Nothing.
                    If ComCLS.SocioTorcedor.AssociadoAtual Is Nothing Then
                        ComCLS.SocioTorcedor.AssociadoAtual = New IntegracaoSocioTorcedor.Associado
                    End If
                End If
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("CGC")) = False Then
                txtCNPJ.Text = Convert.ToString(ds.Tables(0).Rows(0)("CGC"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Numero")) = False Then
                txtNumero.Text = Convert.ToString(ds.Tables(0).Rows(0)("Numero"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("Complemento")) = False Then
                txtComplemento.Text = Convert.ToString(ds.Tables(0).Rows(0)("Complemento"))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("FidelidadeWeb")) = False Then
                chkFidelidadeWeb.Checked = CBool(Convert.ToString(ds.Tables(0).Rows(0)("FidelidadeWeb")))
            End If

            If IsDBNull(ds.Tables(0).Rows(0)("CpfNoCupomFiscalFidelidade")) = False Then
                chkCpfNoCupomFiscal.Checked = CBool(Convert.ToString(ds.Tables(0).Rows(0)("CpfNoCupomFiscalFidelidade")))
            End If


            ' The module-level and item* copies are what the rest of the form reads;
            ' ClientePedidoExibe uses itemLojaCliente and the inactivity query uses
            ' ModuloClienteCodigo and ModuloClienteLoja.
            ModuloClienteCodigo = txtCodigo.Text
            ModuloClienteLoja = itemBuscaLoja

            itemCodigoCliente = txtCodigo.Text
            itemLojaCliente = itemBuscaLoja

            itemTelefoneCliente = txtTelefone.Text
            itemTaxaCliente = txtTaxaCliente.Text
            itemNomeCliente = txtNome.Text
            itemCardCliente = txtCartaoCredito.Text
            itemEnderecoCliente = txtEndereco.Text
            itemBairroCliente = txtBairro.Text
            itemObserverCliente = txtObs.Text
            ' The applied delivery fee starts as the customer's own fee.
            txtTaxaReal.Text = txtTaxaCliente.Text
            itemClienteCPF = txtCPF.Text
            itemClienteCNPJ = txtCNPJ.Text
            itemTipoPessoa = cbTipoPessoa.Text
            itemDocumento = txtDocumento.Text
            itemNumeroCliente = txtNumero.Text
            itemComplementoCliente = txtComplemento.Text
            itemFidelidadeWeb = chkFidelidadeWeb.Checked
            itemCpfNoCupomFiscalFidelidade = chkCpfNoCupomFiscal.Checked
            ClienteEcfNfe.CPF = txtCPF.Text

            ' All of the notices below are skipped for delivery-person lookups.
            If Entregador = False Then
                If itemChequeFundo = True Then
                    ' The reason is added on a new line only when itemObserverBloqueio holds
                    ' non-blank text.
                    If Trim(itemObserverBloqueio).Length <> 0 Then
                        MontaMsgBox("O cliente possui restrições !" & vbCr & "Motivo: " & itemObserverBloqueio, 2, Config.paf_nome)
                    Else
                        MontaMsgBox("O cliente possui restrições !" & itemObserverBloqueio, 2, Config.paf_nome)
                    End If

                End If

                If Config.Config_Controle_Exibir_Mensagem_Pendura_Bloqueada = True Then
                    If itemNaoAceitarPendura = True Then
                        MontaMsgBox("Cliente bloqueado para conta assinada !", 2, Config.paf_nome)
                    End If
                End If

                'verificar o tempo inativo do cliente
                If Config.Config_Entrega_Avisar_Cliente_Inativo And C_dblCampo(Config.Config_Entrega_Numero_Dias_Cliente_Inativo) > 0 Then
                    ' Reads the customer's latest "Data Caixa". A failed read reports an error, an
                    ' empty result means a first purchase, and otherwise the gap in days is
                    ' compared with the threshold. For example, a last sale 10 days ago with a
                    ' threshold of 7 gives 10 >= 7, so the inactive notice shows.
                    If ComCLS.ProcuraCampoBD("Data Caixa", _
                                    "", _
                                    Config.ConexaoDados, "SELECT [Data Caixa] FROM Produto WHERE [Código Cliente] = " & crtNumero(ModuloClienteCodigo) & " AND [Loja Cliente] = " & crtNumero(ModuloClienteLoja) & " ORDER BY [Data Caixa] DESC", _
                                    False) = False Then
                        MontaMsgBox("Erro ao buscar o tempo inativo do cliente!", 3, Config.paf_nome)
                    ElseIf ComCLS.Retorno1 = "" Then
                        MontaMsgBox("Primeira compra do cliente !", 1, Config.paf_nome)
                    ElseIf DateDiff(DateInterval.Day, CDate(ComCLS.Retorno1), Now) >= C_dblCampo(Config.Config_Entrega_Numero_Dias_Cliente_Inativo) Then
                        MontaMsgBox("Cliente inativo desde " & CDate(ComCLS.Retorno1).ToShortDateString, 1, Config.paf_nome)
                    End If
                End If

                'avisar do saldo de pontos do cliente
                If Config.Config_Entrega_Avisar_Pontos_Cliente Then
                    ' The points notice shows only for a non-null value greater than zero.
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Pontos")) AndAlso C_dblCampo(ds.Tables(0).Rows(0)("Pontos")) > 0 Then
                        MontaMsgBox("Pontuação: " & FormataPreco(ds.Tables(0).Rows(0)("Pontos")) & " ponto(s)", 1, Config.paf_nome)
                    End If
                End If

                'avisar sobre o aniversariante do mes
                If Config.Config_Entrega_Avisar_Aniversariante_Mes And Not IsDBNull(ds.Tables(0).Rows(0)("Data Nascimento")) _
                    AndAlso (ds.Tables(0).Rows(0)("Data Nascimento") <> "01/01/1900" _
                    And Month(CDate(ds.Tables(0).Rows(0)("Data Nascimento"))) = Month(Now)) Then
                    ' Shows only when the birth date is not null, not 01/01/1900, and falls in the
                    ' current month; the day is padded to two digits, so 5 shows as "05".
                    MontaMsgBox("Aniversariante do mês: dia " & Util.Conversoes.Converters.Formata_Numero_Fixo(CDate(ds.Tables(0).Rows(0)("Data Nascimento")).Day, 2, 0), 1, Config.paf_nome)
                End If

                ' The suggestion text is added to the special-customer notice only when that
                ' column is not null.
                If IsDBNull(ds.Tables(0).Rows(0)("Cliente Especial")) = False Then
                    If CBool2(ds.Tables(0).Rows(0)("Cliente Especial")) = True Then
                        If IsDBNull(ds.Tables(0).Rows(0)("Texto Sugestão")) = True Then
                            MontaMsgBox("Cliente Especial !", 1, Config.paf_nome)
                        Else
                            MontaMsgBox("Cliente Especial !" & vbCr & ds.Tables(0).Rows(0)("Texto Sugestão"), 1, Config.paf_nome)
                        End If

                    End If


                End If

                ' The history folder is a share on the data server when that server differs from
                ' the local one, and a fixed local folder otherwise.
                If Config.ServidorDados <> Config.ServidorDadosLocal Then
                    CaminhoHist = "\\" & Config.ServidorDados & "\Clientes\Historico\"
                Else
                    CaminhoHist = "C:\Ms\DraveDex\Dados\Clientes\Historico\"
                End If

                If Config.Config_Entrega_Alerta_Historico_Cliente Then
                    ' History files are named from the customer code and store, for example code
                    ' 15 in store 2 gives "COD15LJ2.txt".
                    Dim A As New System.IO.FileInfo(CaminhoHist & "COD" & txtCodigo.Text & "LJ" & itemBuscaLoja & ".txt")
                    If A.Exists Then
                        ' The print line-break sequence is removed and the text trimmed, so a file
                        ' holding only blank lines raises no alert.
                        If Trim(Replace(Util.FileIO.LeArquivoTexto(A.FullName, True), ComCLS.PulaLinhaImpressao, Nothing)) <> "" Then
                            MontaMsgBox("O cliente possui informações no histórico !", 1, Config.paf_nome)
                        End If
                    End If
                End If

            End If

            ' Any error from Dispose is ignored so that it cannot turn a completed lookup into a
            ' failure.
            Try
                ds.Dispose()
            Catch ex As Exception

            End Try

            ' A failure to list the last orders only shows a message; the lookup still returns
            ' True.
            If ClientePedidoExibe(True) = False Then
                MontaMsgBox("Erro ao listar último pedido do cliente !", 3, Config.paf_nome)
            End If

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

    ''' <summary>
    ''' Sets the cached customer item* fields to Nothing; the form boxes, code and store fields keep
    ''' their values.
    ''' </summary>
    Private Sub FrmClearL()
        Try
            itemTelefoneCliente = Nothing
            itemTaxaCliente = Nothing
            itemNomeCliente = Nothing
            itemCardCliente = Nothing
            itemEnderecoCliente = Nothing
            itemBairroCliente = Nothing
            itemObserverCliente = Nothing

            itemClienteCPF = Nothing
            itemTipoPessoa = Nothing
            itemDocumento = Nothing
            itemFidelidadeWeb = Nothing
            itemCpfNoCupomFiscalFidelidade = Nothing
        Catch ex As Exception

        End Try
    End Sub

#Region "Exibe Ultimo Pedido do Cliente"
    ''' <summary>
    ''' Runs Entrega_Ultimos_Pedidos for the customer code in txtCodigo and binds the result to
    ''' GridControl1; Ultimo is passed as a flag, and True is the value used after a lookup.
    ''' </summary>
    Private Function ClientePedidoExibe(ByVal Ultimo As Boolean) As Boolean
        Try
            Dim xSQL As String
            xSQL = "Execute Entrega_Ultimos_Pedidos "
            xSQL = xSQL & crtNumero(txtCodigo.Text)
            xSQL = xSQL & "," & Formata_Booelano_Dados(Ultimo)
            xSQL = xSQL & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)
            ' The configured store and the customer's own store are both passed, so
            ' itemLojaCliente must already be set by ClienteSelectRegistro.
            xSQL = xSQL & "," & crtNumero(itemLojaCliente)

            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, xSQL, False) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "TelaPesquisa"
    ''' <summary>
    ''' Opens the search screen with no search text and, through TcEnter True, loads the chosen
    ''' customer; any exception is ignored.
    ''' </summary>
    Private Sub btnMenuProcura_Clientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProcura_Clientes.ItemClick
        Try
            TelaPesquisa("", True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when a customer was chosen and, if TcEnter is True, loaded through
    ''' EnterTelefone by its code.
    ''' </summary>
    Private Function TelaPesquisa(ByVal BuscarPor As String, ByVal TcEnter As Boolean) As Boolean
        Try
            ' Aborts without opening the search when ValidaEmDigitacao rejects the current state.
            If ValidaEmDigitacao(False, False) = False Then
                Return False

            End If

            ' The input box is disabled while the search screen is open and enabled again on both
            ' the cancel and the success path.
            txtInputDado.Enabled = False

            If TelaPesquisaCliente(BuscarPor, itemBuscaLoja, False, "", "") = False Then
                txtInputDado.Enabled = True
                Return False

            End If

            ' After a successful search, the chosen customer's code is read from
            ' Config.ClienteNumeroCFG into the input box, where the callers read it.
            txtInputDado.Text = Config.ClienteNumeroCFG
            txtInputDado.Enabled = True

            ' With TcEnter False the caller loads the customer itself, as ClienteSelectRegistro
            ' does with its query by code.
            If TcEnter = True Then
                If EnterTelefone("Código Cliente", txtInputDado.Text, 0, False, False) = False Then
                    Return False

                End If

            End If
            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            ' Runs on every exit, including the early returns and the Catch path.
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function
#End Region

End Class
