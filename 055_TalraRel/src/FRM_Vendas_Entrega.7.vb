' Loads a delivery customer into this sales form and runs the checks that must pass before an
' order can be taken. EnterTelefone drives the flow: ClienteSelectRegistro runs the customer
' lookup procedure and copies the row into the text boxes, the item* fields and the module
' globals. It then shows customer alerts unless in delivery-person mode and lists past orders in
' GridControl1. After that come the status check, the order lookup, and the promotion, marketing
' and courtesy checks; any failure calls FrmErase. TelaPesquisa lets the user pick a customer from
' a search screen, and ValidaCamposObrigatorio checks the address fields.
Imports System.IO
Imports ClassesSelleRioNet

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region " - VARIÁVEIS - "

#End Region

#Region " - CONTROLES - "

#End Region

#Region " BUSCA CLIENTE "

    ''' <summary>
    ''' Returns True only after a customer row has been loaded and the past-order step has been
    ''' reached; a miss, a cancelled dialog or an exception leaves it False. Entregador = True skips
    ''' the registration screen and every customer alert.
    ''' </summary>
    Private Function ClienteSelectRegistro(ByVal CampoBD As String, ByVal TextoBusca As String, ByVal Entregador As Boolean) As Boolean
        ClienteSelectRegistro = False
        ' Names this routine in UsarCLS.RotinaErro before any query runs, so the name is already
        ' set if a later step throws.
        UsarCLS.RotinaErro = "ClienteSelectRegistro"
        Try
            ' The procedure takes three arguments in this order: the search field, the search text
            ' and the store.
            Dim MyTextoSQL As String = "Execute Cadastro_Portaria_Seleciona_Cliente "
            MyTextoSQL = MyTextoSQL & crtTexto(CampoBD) 'Campo de Busca
            MyTextoSQL = MyTextoSQL & "," & crtTexto(TextoBusca) 'Argumento de Busca
            MyTextoSQL = MyTextoSQL & "," & crtNumero(Me.itemBuscaLoja) 'Cliente por loja
            Dim ds As New System.Data.DataSet
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, MyTextoSQL, False)
            ' Zero and several matches are resolved through a dialog and then searched again by
            ' customer code; one match is used as it is.
            Select Case ds.Tables(0).Rows.Count
                Case 0
                    ' In delivery-person mode a miss simply ends with False; no new registration
                    ' is offered.
                    If Entregador = True Then
                        MontaMsgBox("Cliente nao encontrado !", 2, UsarCLS.paf_nome)
                        Exit Function 'Para aqui
                    Else
                        'Chama Tela Cadastro
                        If TelaCadastro(txtInputDado.Text, False, "") = False Then
                            ' If the registration screen is cancelled or fails, no data is loaded
                            ' and the caller erases the form.
                            ClienteSelectRegistro = False
                            Exit Function
                        End If
                        'Tenta Buscar Novamente
                        MyTextoSQL = "Execute Cadastro_Portaria_Seleciona_Cliente "
                        ' The retry searches by customer code using whatever txtInputDado holds
                        ' after the registration screen, not the original TextoBusca.
                        MyTextoSQL = MyTextoSQL & crtTexto("Código Cliente") 'Campo de Busca
                        MyTextoSQL = MyTextoSQL & "," & crtTexto(txtInputDado.Text) 'Argumento de Busca
                        MyTextoSQL = MyTextoSQL & "," & crtNumero(Me.itemBuscaLoja) 'Cliente por loja
                        ' The first result set is disposed before the variable is pointed at the
                        ' new one.
                        ds.Dispose()
                        ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, MyTextoSQL, False)
                    End If
                ' Exactly one row needs no further step.
                Case 1
                    'Passou Corretamente
                Case Else
                    'Mais de 1 cliente
                    If TelaPesquisa(txtInputDado.Text, False) = False Then
                        ' If the search screen is cancelled, the method returns False before
                        ' anything is loaded.
                        ClienteSelectRegistro = False
                        Exit Function
                    End If
                    ' TelaPesquisa copied the chosen code into txtInputDado, so this search by
                    ' code finds the picked customer. TcEnter was False there, so EnterTelefone is
                    ' not re-entered from it.
                    MyTextoSQL = "Execute Cadastro_Portaria_Seleciona_Cliente "
                    MyTextoSQL = MyTextoSQL & crtTexto("Código Cliente") 'Campo de Busca
                    MyTextoSQL = MyTextoSQL & "," & crtTexto(txtInputDado.Text) 'Argumento de Busca
                    MyTextoSQL = MyTextoSQL & "," & crtNumero(Me.itemBuscaLoja) 'Cliente por loja
                    ds.Dispose()
                    ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, MyTextoSQL, False)
            End Select
            ' The retry can still come back empty; the method then returns False and leaves the
            ' controls untouched.
            If ds.Tables(0).Rows.Count = 0 Then Exit Function
            'Carrega Dados --------------------------------------------------------------
            If IsDBNull(ds.Tables(0).Rows(0)("Telefone")) = False Then txtTelefone.Text = Convert.ToString(ds.Tables(0).Rows(0)("Telefone"))
            ' Each column is copied only when it is not DBNull, so a null column leaves whatever
            ' text the control already held.
            If IsDBNull(ds.Tables(0).Rows(0)("Código Cliente")) = False Then txtCodigo.Text = Convert.ToString(ds.Tables(0).Rows(0)("Código Cliente"))
            ' The delivery fee and the points value below both go through FormataPreco before
            ' display.
            If IsDBNull(ds.Tables(0).Rows(0)("Taxa Entrega")) = False Then txtTaxaCliente.Text = FormataPreco(Convert.ToString(ds.Tables(0).Rows(0)("Taxa Entrega")))
            If IsDBNull(ds.Tables(0).Rows(0)("Nome Cliente")) = False Then txtNome.Text = Convert.ToString(ds.Tables(0).Rows(0)("Nome Cliente"))
            If IsDBNull(ds.Tables(0).Rows(0)("Cartão de Crédito")) = False Then txtCartaoCredito.Text = Convert.ToString(ds.Tables(0).Rows(0)("Cartão de Crédito"))
            If IsDBNull(ds.Tables(0).Rows(0)("Endereço")) = False Then txtEndereco.Text = Convert.ToString(ds.Tables(0).Rows(0)("Endereço"))
            If IsDBNull(ds.Tables(0).Rows(0)("Bairro")) = False Then txtBairro.Text = Convert.ToString(ds.Tables(0).Rows(0)("Bairro"))
            If IsDBNull(ds.Tables(0).Rows(0)("Observação")) = False Then txtObs.Text = Convert.ToString(ds.Tables(0).Rows(0)("Observação"))
            ' The flags are converted to text and then CBool, so the column must hold
            ' "True"/"False" or a numeric string; anything else throws and ends in the Catch.
            If IsDBNull(ds.Tables(0).Rows(0)("Cheque Sem Fundo")) = False Then Me.itemChequeFundo = CBool(Convert.ToString(ds.Tables(0).Rows(0)("Cheque Sem Fundo")))
            If IsDBNull(ds.Tables(0).Rows(0)("Observação Bloqueio")) = False Then Me.itemObserverBloqueio = Convert.ToString(ds.Tables(0).Rows(0)("Observação Bloqueio"))
            If IsDBNull(ds.Tables(0).Rows(0)("Não aceitar Pendura")) = False Then Me.itemNaoAceitarPendura = CBool(Convert.ToString(ds.Tables(0).Rows(0)("Não aceitar Pendura")))
            If IsDBNull(ds.Tables(0).Rows(0)("Pontos")) = False Then txtPontos.Text = FormataPreco(Convert.ToString(ds.Tables(0).Rows(0)("Pontos")))
            If IsDBNull(ds.Tables(0).Rows(0)("CPF")) = False Then txtCPF.Text = Convert.ToString(ds.Tables(0).Rows(0)("CPF"))
            If IsDBNull(ds.Tables(0).Rows(0)("CGC")) = False Then txtCNPJ.Text = Convert.ToString(ds.Tables(0).Rows(0)("CGC"))
            If IsDBNull(ds.Tables(0).Rows(0)("Numero")) = False Then txtNumero.Text = Convert.ToString(ds.Tables(0).Rows(0)("Numero"))
            If IsDBNull(ds.Tables(0).Rows(0)("Complemento")) = False Then txtComplemento.Text = Convert.ToString(ds.Tables(0).Rows(0)("Complemento"))
            'Carrega Dados --------------------------------------------------------------

            'Carrega Globais
            ModuloClienteCodigo = txtCodigo.Text
            ' These module globals feed the inactivity query below and VerificaProdutoCortesia in
            ' EnterTelefone.
            ModuloClienteLoja = Me.itemBuscaLoja

            ' The item* fields are filled from the text boxes, not from the row, so they mirror
            ' exactly what the form shows.
            Me.itemCodigoCliente = txtCodigo.Text
            Me.itemLojaCliente = Me.itemBuscaLoja
            Me.itemTelefoneCliente = txtTelefone.Text
            Me.itemTaxaCliente = txtTaxaCliente.Text
            Me.itemNomeCliente = txtNome.Text
            Me.itemCardCliente = txtCartaoCredito.Text
            Me.itemEnderecoCliente = txtEndereco.Text
            Me.itemBairroCliente = txtBairro.Text
            Me.itemObserverCliente = txtObs.Text

            ' The charged fee starts equal to the customer's registered fee.
            txtTaxaReal.Text = txtTaxaCliente.Text
            Me.itemClienteCPF = txtCPF.Text
            Me.itemClienteCNPJ = txtCNPJ.Text
            Me.itemNumeroCliente = txtNumero.Text
            Me.itemComplementoCliente = txtComplemento.Text

            'Verificação de possíveis bloqueios
            If Entregador = False Then
                ' All alerts from here on run only when the form is not in delivery-person mode.
                If Me.itemChequeFundo = True Then
                    'Possui bloqueio, informa
                    If Trim(Me.itemObserverBloqueio).Length <> 0 Then
                        ' The reason is appended on a new line only when the blocking note is not
                        ' blank.
                        MontaMsgBox("O cliente possui restrições !" + Chr(13) + "Motivo: " + Me.itemObserverBloqueio, 2, UsarCLS.paf_nome)
                    Else
                        MontaMsgBox("O cliente possui restrições !" + Me.itemObserverBloqueio, 2, UsarCLS.paf_nome)
                    End If
                End If
                'Verifica se o cliente está bloqueado para conta assinada
                If UsarCLS.Config_Controle_Exibir_Mensagem_Pendura_Bloqueada = True Then
                    ' The no-credit-account warning depends on both the configuration switch and
                    ' the customer flag.
                    If Me.itemNaoAceitarPendura = True Then
                        MontaMsgBox("Cliente bloqueado para conta assinada !", 2, UsarCLS.paf_nome)
                    End If
                End If
                'Exibe e avisa o tempo de Inatividade
                If CBool(UsarCLS.Config_Entrega_Avisar_Cliente_Inativo) = True And C_dblCampo(UsarCLS.Config_Entrega_Numero_Dias_Cliente_Inativo) > 0 Then
                    ' ProcuraCampoBD reads the newest Data Caixa for this code and store into
                    ' UsarCLS.Retorno1, because the rows are ordered descending. A failed read
                    ' only warns; it does not stop the load.
                    If UsarCLS.ProcuraCampoBD("Data Caixa", "", UsarCLS.ConexaoDados, "SELECT [Data Caixa] FROM Produto WHERE [Código Cliente] = " & crtNumero(ModuloClienteCodigo) & " AND [Loja Cliente] = " & crtNumero(ModuloClienteLoja) & " ORDER BY [Data Caixa] DESC", False) = False Then
                        MontaMsgBox("Erro ao buscar o tempo inativo do cliente!", 3, UsarCLS.paf_nome)
                    Else
                        ' An empty result means there is no earlier sale, so a first-purchase
                        ' notice is shown instead.
                        If UsarCLS.Retorno1 = "" Then
                            MontaMsgBox("Primeira compra do cliente !", 1, UsarCLS.paf_nome)
                        Else
                            ' Example: with a 30-day limit and a last sale 45 days ago, DateDiff
                            ' gives 45, which is 30 or more, so the inactive notice appears; 29
                            ' days shows nothing.
                            If DateAndTime.DateDiff(DateInterval.Day, CDate(UsarCLS.Retorno1), Now) >= C_dblCampo(UsarCLS.Config_Entrega_Numero_Dias_Cliente_Inativo) Then
                                MontaMsgBox("Cliente inativo desde " & CDate(UsarCLS.Retorno1).ToShortDateString, 1, UsarCLS.paf_nome)
                            End If
                        End If
                    End If
                End If
                'Exibe e avisa a pontuação do cliente
                If UsarCLS.Config_Entrega_Avisar_Pontos_Cliente = True Then
                    If IsDBNull(ds.Tables(0).Rows(0)("Pontos")) = False Then
                        ' Points are announced only when the value is above zero.
                        If C_dblCampo(ds.Tables(0).Rows(0)("Pontos")) > 0 Then MontaMsgBox("Pontuação: " & FormataPreco(ds.Tables(0).Rows(0)("Pontos")) & " ponto(s)", 1, UsarCLS.paf_nome)
                    End If
                End If
                'Exibe e avisa o aniversariante do mês
                If CBool(UsarCLS.Config_Entrega_Avisar_Aniversariante_Mes) = True And IsDBNull(ds.Tables(0).Rows(0)("Data Nascimento")) = False AndAlso (ds.Tables(0).Rows(0)("Data Nascimento") <> "01/01/1900" And Month(ds.Tables(0).Rows(0)("Data Nascimento")) = Month(Now)) Then
                    ' Shown only when the birth date is present, is not the 01/01/1900
                    ' placeholder, and falls in the current month; the day number is formatted by
                    ' Formata_Numero_Fixo with 2 and 0.
                    MontaMsgBox("Aniversariante do mês: dia " & UsarCLS.Formata_Numero_Fixo(CStr(CDate(ds.Tables(0).Rows(0)("Data Nascimento")).Day), 2, 0), 1, UsarCLS.paf_nome)
                End If

                'Exibe mensagem de reais para cliente especial !
                If IsDBNull(ds.Tables(0).Rows(0)("Cliente Especial")) = False Then
                    ' CBool2 reads the special-customer flag; the suggestion text is added on a
                    ' second line when that column is not null.
                    If CBool2(ds.Tables(0).Rows(0)("Cliente Especial")) = True Then
                        If IsDBNull(ds.Tables(0).Rows(0)("Texto Sugestão")) = True Then
                            MontaMsgBox("Cliente Especial !", 1, UsarCLS.paf_nome)
                        Else
                            MontaMsgBox("Cliente Especial !" & Chr(13) & ds.Tables(0).Rows(0)("Texto Sugestão"), 1, UsarCLS.paf_nome)
                        End If
                    End If
                End If

                'Avisa se o cliente possui Histórico
                Dim MyDirHistorico As String
                ' The history folder is a network share on the data server when that server
                ' differs from the local one, otherwise a fixed local path.
                If UsarCLS.ServidorDados <> UsarCLS.ServidorDadosLocal Then
                    MyDirHistorico = "\\" & UsarCLS.ServidorDados & "\Clientes\Historico\"
                Else
                    MyDirHistorico = "C:\Ms\SelleRioNet\Dados\Clientes\Historico\"
                End If
                Dim objHistorico As FileInfo
                If CBool(UsarCLS.Config_Entrega_Alerta_Historico_Cliente) = True Then
                    ' The file name joins the code and store, e.g. code 15 at store 2 gives
                    ' COD15LJ2.txt.
                    objHistorico = New FileInfo(MyDirHistorico & "COD" & txtCodigo.Text & "LJ" & Me.itemBuscaLoja & ".txt")
                    If objHistorico.Exists = True Then
                        ' The alert fires only when the file still has non-blank text after
                        ' UsarCLS.PulaLinhaImpressao is removed.
                        If Trim(Replace(UsarCLS.LeArquivoTexto(objHistorico.FullName, True), UsarCLS.PulaLinhaImpressao, Nothing)) <> "" Then
                            MontaMsgBox("O cliente possui informações no histórico !", 1, UsarCLS.paf_nome)
                        End If
                    End If
                End If

            End If 'Entregador

            ' Disposal has its own Try so that a failure here cannot skip the past-order listing
            ' or the True result.
            Try
                ds.Dispose()
            Catch ex As Exception
            End Try

            'Exibe último pedido do cliente
            If ClientePedidoExibe(True) = False Then MontaMsgBox("Erro ao listar último pedido do cliente !", 3, UsarCLS.paf_nome)

            ' A failed past-order listing only warns, so the result is still True.
            ClienteSelectRegistro = True
        Catch ex As Exception
            ' Any exception is shown and logged, and the result stays False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region 'BUSCA CLIENTE

    ''' <summary>
    ''' Resets the cached customer fields to Nothing; the text boxes are not touched, and errors are
    ''' ignored.
    ''' </summary>
    Private Sub FrmClearL()
        Try
            'Apaga informações do cliente
            Me.itemTelefoneCliente = Nothing
            Me.itemTaxaCliente = Nothing
            Me.itemNomeCliente = Nothing
            Me.itemCardCliente = Nothing
            Me.itemEnderecoCliente = Nothing
            Me.itemBairroCliente = Nothing
            Me.itemObserverCliente = Nothing
            Me.itemClienteCPF = Nothing
        Catch ex As Exception
        End Try
    End Sub

    'ÚLTIMO PEDIDO DO CLIENTE
    Private Function ClientePedidoExibe(ByVal Ultimo As Boolean) As Boolean
        ' Needs txtCodigo and itemLojaCliente already filled, which is why ClienteSelectRegistro
        ' calls it only after loading. Ultimo is passed as the procedure's boolean argument, and
        ' the current store from ConfigLoja comes before the customer's store.
        ClientePedidoExibe = False
        Try
            Dim MyTextoSQL As String = "Execute Entrega_Ultimos_Pedidos "
            MyTextoSQL = MyTextoSQL & crtNumero(txtCodigo.Text)
            MyTextoSQL = MyTextoSQL & "," & Formata_Booelano_Dados(Ultimo)
            MyTextoSQL = MyTextoSQL & "," & crtNumero(UsarCLS.ConfigLoja)
            MyTextoSQL = MyTextoSQL & "," & crtNumero(Me.itemLojaCliente)
            ' Returns True only when CarregaGridTotalLocal fills GridControl1.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl1, MyTextoSQL, False) = True Then
                'Grid Carregado
                ClientePedidoExibe = True
            Else
                ClientePedidoExibe = False
                Exit Function
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#Region "EVENTOS DO MENUE PROCURA (CLIENTE)"

    ''' <summary>
    ''' The menu opens the search with no text, and TcEnter True makes a selection load the customer
    ''' fully through EnterTelefone.
    ''' </summary>
    Private Sub PbMenuProcura_Clientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProcura_Clientes.Click
        Try
            TelaPesquisa("", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Function TelaPesquisa(ByVal BuscarPor As String, ByVal TcEnter As Boolean) As Boolean
        TelaPesquisa = False
        UsarCLS.RotinaErro = "TelaPesquisa"
        Try
            ' If ValidaEmDigitacao refuses, the search screen is never opened.
            If ValidaEmDigitacao(False) = False Then
                TelaPesquisa = False
                Exit Function
            End If
            ' The input box is disabled while the dialog is open and re-enabled on both outcomes;
            ' Finally always hands focus back to it through LimpaeFoco.
            txtInputDado.Enabled = False
            If TelaPesquisaCliente(BuscarPor, Me.itemBuscaLoja, False, "", "") = False Then
                txtInputDado.Enabled = True
                TelaPesquisa = False
                Exit Function
            End If
            ' The code picked in the search screen is read back from UsarCLS.ClienteNumeroCFG.
            txtInputDado.Text = UsarCLS.ClienteNumeroCFG
            txtInputDado.Enabled = True
            'Registro Selecionado
            If TcEnter = True Then
                ' Passes 0 as the order, so EnterTelefone receives "0" in its string parameter.
                If EnterTelefone("Código Cliente", txtInputDado.Text, 0, False) = False Then
                    TelaPesquisa = False
                    Exit Function
                End If
            End If
            TelaPesquisa = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try

    End Function

#End Region 'EVENTOS DO MENUE PROCURA

#Region " EVENTOS DE TECLADO [EnterTelefone] "

    ''' <summary>
    ''' Runs the load steps in a fixed order: the customer must load first because the later checks
    ''' read txtCodigo and the module globals. Any failing step calls FrmErase and returns False.
    ''' </summary>
    Private Function EnterTelefone(ByVal Campo As String, ByVal Criterio As String, ByVal Pedido As String, ByVal Entregador As Boolean) As Boolean
        EnterTelefone = False
        UsarCLS.RotinaErro = "EnterTelefone"
        Try
            'Carrega o cliente conforme o telefone digitado
            If ClienteSelectRegistro(Campo, Criterio, Entregador) = False Then
                FrmErase()
                Exit Function
            End If
            ' Checks the loaded customer code against this terminal and sales form before any
            ' order is searched.
            If UsarCLS.ValidaStatusNumero(UsarCLS.ConexaoDados, txtCodigo.Text, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, True, False) = False Then
                FrmErase()
                Exit Function
            End If
            'Procura o pedido do cliente
            If ClienteSelectPedido(Pedido, Entregador) = False Then
                FrmErase()
                Exit Function
            End If
            'Promoções do dia
            If Entregador = False Then
                ' A promotions error only warns; the marketing and courtesy checks below abort the
                ' whole load.
                If VerificaPromocoaDia(UsarCLS.ConexaoDados) = False Then MontaMsgBox("Erro ao exibir as promoções do dia !", 3, UsarCLS.paf_nome)
                'Produto Marketing
                If VerificaProdutoMarketing() = False Then
                    FrmErase()
                    Exit Function
                End If
                ' Uses the module globals set by ClienteSelectRegistro, so it depends on that call
                ' succeeding first.
                If VerificaProdutoCortesia(ModuloClienteCodigo, ModuloClienteLoja) = False Then
                    FrmErase()
                    Exit Function
                End If
            End If
            EnterTelefone = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region '[EnterTelefone]

    ''' <summary>
    ''' Inverted result: True means a required field is blank, and focus moves to the first blank
    ''' one, checked as address, then neighbourhood, then number. An exception also leaves True.
    ''' </summary>
    Private Function ValidaCamposObrigatorio() As Boolean
        ValidaCamposObrigatorio = True
        Try
            'Cliente Existe - Campos Obrigatórios Preechidos
            '1º Endereço
            If txtEndereco.Text = "" Then
                MsgBox("O endereço do cliente está em branco, acerte o cadastro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtEndereco, False)
                Exit Function
            End If
            '2º Bairro
            If txtBairro.Text = "" Then
                MsgBox("O bairro do cliente está em branco, acerte o cadastro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtBairro, False)
                Exit Function
            End If
            '3º Numero
            If txtNumero.Text = "" Then
                MsgBox("O número do endereço está em branco, acerte o cadastro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNumero, False)
                Exit Function
            End If
            ' Reached only when all three fields have text, meaning nothing is missing.
            ValidaCamposObrigatorio = False
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class 'FRM
