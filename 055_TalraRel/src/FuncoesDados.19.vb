' Shared helpers for the point-of-sale application: module-level customer fields for fiscal
' printer receipts, dialog launchers gated by access rights, a store combo loader, a
' stored-procedure delete for delivered purchases, a routine that replays a restaurant table's
' items to the fiscal printer, and resets for global arrays. The three register/transfer launchers
' follow one order: save the logged user, optionally ask for a password and switch user, check
' access, save TemWEB and set it from the caller, call TrocaLojaPadrao, show the form, then call
' TrocaLojaPadrao again and restore TemWEB and the user. Most functions yield False through the
' Boolean default when they leave by Exit Function or through the Catch.
Imports ClassesSelleRioNet.ClasseFuncoesDlls
Imports ClassesSelleRioNet.ClasseFuncoesImpressao
Imports ClassesSelleRioNet.ClasseFuncoes
Imports ClassesSelleRioNet.ClasseFuncoesSeguranca
Imports TalraRel.Funcoes
Imports System
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Data
Imports System.Windows.Forms
Imports System.Data.Sql
Imports System.Data.SqlTypes

Partial Module FuncoesDados

    'Armazena varios dados do cliente para impressao no ecf
    Public NomeClienteECF, _
                    TelefoneClienteECF, _
                    CidadeClienteECF, _
                    EstadoClienteECF, _
                    EnderecoClienteECF, _
                    CEPClienteECF, _
                    CPFClienteECF, _
                    InscricaoClienteECF, _
                    BairroClienteECF As String
    ''' <summary>
    ''' Marks whether the receipt uses the default customer; limpaVendaConsumidor sets it back to
    ''' False together with the string fields above.
    ''' </summary>
    Public ClientePadraoECF As Boolean

    'Informacões para login automatico

    'Componentes globais
    'Teclado

    'licenca multilojas

    Public Function TelaCadastroContasFinanceiras(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        ' Plain assignment, so error messages raised below name this routine alone, unlike
        ' ComprasEntreguesDelete and TelaInputDados, which append to the caller's name.
        UsarCLS.RotinaErro = "TelaCadastroContasFinanceiras"
        Try
            ' The current user is stored first so VoltaUsuarioLogado can restore it on both the
            ' denial path and the normal exit, even after UsuarioTrocaLogado has switched to
            ' whoever typed the password.
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE CONTAS FINANCEIRAS", "Visualizar", True) Then
                    Return False
                End If
                If Not UsuarioTrocaLogado() Then
                    Return False
                End If
            End If
            ' On denial the user is restored, but TemWEB has not yet been touched, so only the
            ' user needs undoing before Exit Function returns False.
            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE CONTAS FINANCEIRAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' TemWEB must be copied to TemOriginalWEB before it is overwritten with WebS; swapping
            ' these two steps would save the caller's value and VoltaTemOriginalWEB could no
            ' longer restore the original.
            If Not ValorTemOriginalWEB() Then
                Return False
            End If
            UsarCLS.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                Return False
            End If
            Dim frm As New FRM_Cadastro_Contas_Financeiras
            ' The form's insert, save and delete flags take whatever UsarCLS.Retorno1 to Retorno3
            ' hold at this point, after the access check and TrocaLojaPadrao.
            frm.Inserir = CBool(UsarCLS.Retorno1)
            frm.Gravar = CBool(UsarCLS.Retorno2)
            frm.Excluir = CBool(UsarCLS.Retorno3)
            ' ShowDialog blocks until the form closes; its dialog result is ignored, so reaching
            ' the restores below returns True whatever the user did in the form.
            frm.ShowDialog()
            ' A False result here stops the function before TemWEB and the logged user are
            ' restored.
            If Not TrocaLojaPadrao() Then
                Return False
            End If
            If Not VoltaTemOriginalWEB() Then
                Return False
            End If
            If Not VoltaUsuarioLogado() Then
                Return False
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Verifies that the store exists in Lojas when the multistore license is on, and that it has
    ''' at least one row in [Contas Financeiras]; an empty UsarCLS.Retorno1 after each lookup counts
    ''' as no row found. Val turns the text into a number, so "12abc" queries store 12 and an empty
    ''' string queries store 0.
    ''' </summary>
    Private Function VerificaContaFinanceiraExiste(ByVal strConn As String, ByVal Loja As String) As Boolean
        UsarCLS.RotinaErro = "VerificaContaFinanceiraExiste"
        Try
            If Licenca_Multilojas Then
                If Not UsarCLS.ProcuraCampoBD("Código Loja", "", strConn, "SELECT [Código Loja] FROM Lojas WHERE [Código Loja] = " & Val(Loja), UsarCLS.TemWEB) Then
                    Return False
                End If
                If UsarCLS.Retorno1 = "" Then
                    MontaMsgBox("Por favor, antes de usar o livro caixa cadastre a loja !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            If Not UsarCLS.ProcuraCampoBD("Código Conta", "", strConn, "SELECT [Código Conta] FROM [Contas Financeiras] WHERE Loja = " & Val(Loja), UsarCLS.TemWEB) Then
                Return False
            End If
            If UsarCLS.Retorno1 = "" Then
                MontaMsgBox("Por favor, antes de usar o livro caixa cadastre uma conta financeira !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same launch sequence as TelaCadastroContasFinanceiras, with its own access screen name and
    ''' FRM_Cadastro_Estoque as the form.
    ''' </summary>
    Public Function TelaCadastroEstoqueAuxiliar(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        UsarCLS.RotinaErro = "TelaCadastroEstoqueAuxiliar"
        Try
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE ESTOQUE AUXILIAR", "Visualizar", True) Then
                    Return False
                End If
                If Not UsuarioTrocaLogado() Then
                    Return False
                End If
            End If
            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE ESTOQUE AUXILIAR", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If Not ValorTemOriginalWEB() Then
                Return False
            End If
            UsarCLS.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                Return False
            End If
            Dim frm As New FRM_Cadastro_Estoque
            frm.Inserir = CBool(UsarCLS.Retorno1)
            frm.Gravar = CBool(UsarCLS.Retorno2)
            frm.Excluir = CBool(UsarCLS.Retorno3)
            frm.ShowDialog()
            If Not TrocaLojaPadrao() Then
                Return False
            End If
            If Not VoltaTemOriginalWEB() Then
                Return False
            End If
            If Not VoltaUsuarioLogado() Then
                Return False
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Success is judged only by UsarCLS.arzMotivoPadrao being non-empty after the form closes.
    ''' This function does not reset that value beforehand. An exception only shows a message box
    ''' and returns False.
    ''' </summary>
    Public Function TelaExpliqueTwo() As Boolean
        Try
            Dim frm As New FRM_Motivo_Padrao
            frm.ShowDialog()
            If UsarCLS.arzMotivoPadrao <> "" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a two-column in-memory table and binds it to the combo. The first row is always the
    ''' default store. With the multistore license, an optional "TODAS" row with code 0 follows,
    ''' then the other stores from the database in code order.
    ''' </summary>
    Public Function CarregaComboLojas(ByVal Combo As ComboBox, ByVal Todas As Boolean) As Boolean
        UsarCLS.RotinaErro = "CarregaComboLojas"
        Dim colCodigo, colNome As DataColumn
        Dim dsLojas As DataSet
        Dim linha As DataRow
        Dim tabela As DataTable
        Dim dsBusca As DataSet
        Dim sql As String
        Dim i As Integer
        Try
            dsLojas = New DataSet
            tabela = New DataTable
            colCodigo = New DataColumn
            colCodigo.ColumnName = "Código Loja"
            ' Decimal is used so code 0 for "TODAS" and the database codes share one value type
            ' for ValueMember.
            colCodigo.DataType = System.Type.GetType("System.Decimal")
            colNome = New DataColumn
            colNome.ColumnName = "Nome Loja"
            colNome.DataType = System.Type.GetType("System.String")
            tabela.Columns.Add(colCodigo)
            tabela.Columns.Add(colNome)
            dsLojas.Tables.Add(tabela)
            linha = dsLojas.Tables(0).NewRow()
            linha("Código Loja") = UsarCLS.ConfigLojaPadrao
            linha("Nome Loja") = UsarCLS.ConfigLojaPadraoTexto
            dsLojas.Tables(0).Rows.Add(linha)
            If Licenca_Multilojas Then
                dsBusca = New DataSet
                If Todas Then
                    linha = dsLojas.Tables(0).NewRow()
                    linha("Código Loja") = 0
                    linha("Nome Loja") = "TODAS"
                    dsLojas.Tables(0).Rows.Add(linha)
                End If
                ' The default store is excluded by the WHERE and already in the table, so TOP
                ' takes the licensed quantity minus one; for a licensed quantity of 3 this gives
                ' TOP 2, so the combo lists three stores plus "TODAS" when requested.
                sql = "SELECT TOP " & (CDbl2(Licenca_Multilojas_QTDE) - 1) & " [Código Loja], [Nome Loja] FROM [Lojas] WHERE [Código Loja] <> " & UsarCLS.ConfigLojaPadrao & " ORDER BY [Código Loja]"
                dsBusca = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, sql, False)
                For i = 0 To dsBusca.Tables(0).Rows.Count - 1
                    ' Rows with a null store code are skipped rather than added with an empty
                    ' value.
                    If Not IsDBNull(dsBusca.Tables(0).Rows(i)("Código Loja")) Then
                        linha = dsLojas.Tables(0).NewRow()
                        linha("Código Loja") = dsBusca.Tables(0).Rows(i)("Código Loja")
                        linha("Nome Loja") = dsBusca.Tables(0).Rows(i)("Nome Loja")
                        dsLojas.Tables(0).Rows.Add(linha)
                    End If
                Next
            End If
            ' DataSource is set before ValueMember and DisplayMember, so both names refer to
            ' columns of the bound table.
            Combo.DataSource = dsLojas.Tables(0)
            Combo.ValueMember = "Código Loja"
            Combo.DisplayMember = "Nome Loja"
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets every customer field kept for the fiscal receipt to an empty string and clears the
    ''' default-customer flag, ready for the next sale.
    ''' </summary>
    Public Sub limpaVendaConsumidor()
        Try
            NomeClienteECF = ""
            TelefoneClienteECF = ""
            CidadeClienteECF = ""
            EstadoClienteECF = ""
            EnderecoClienteECF = ""
            CEPClienteECF = ""
            CPFClienteECF = ""
            InscricaoClienteECF = ""
            BairroClienteECF = ""
            ClientePadraoECF = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a delivered purchase item by running the Compras_Entregues_Delete procedure with
    ''' positional arguments. The argument order below must match the procedure's parameter order:
    ''' pedido, produto, loja, the deleted flag, date, operator, reason.
    ''' </summary>
    Public Function ComprasEntreguesDelete(ByVal strConn As String, ByVal Pedido As String, ByVal Produto As String, ByVal Loja As String, ByVal Deletado As Boolean, ByVal DataDel As String, ByVal OperadorDel As String, ByVal Motivo As String) As Boolean
        Dim sql As String
        ' Appends to the caller's routine name, e.g. "Caller_ComprasEntreguesDelete", so error
        ' logs keep the calling context.
        UsarCLS.RotinaErro &= "_ComprasEntreguesDelete"
        Try
            sql = "Execute Compras_Entregues_Delete "
            ' Each Formata_* helper turns its value into SQL literal text for its type before it
            ' is appended to the command string.
            sql &= Formata_Numerico_Dados(Pedido)
            sql = sql & "," & Formata_Numerico_Dados(Produto)
            sql = sql & "," & Formata_Numerico_Dados(Loja)
            sql = sql & "," & Formata_Booelano_Dados(Deletado)
            sql = sql & "," & Formata_DataHora_Dados_ST(DataDel)
            sql = sql & "," & Formata_Texto_Dados(OperadorDel)
            sql = sql & "," & Formata_Texto_Dados(Motivo)
            If Not UsarCLS.InserirAtualizaRegistro(strConn, sql, UsarCLS.TemWEB) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Pairs with VoltaTemOriginalWEB: this one saves TemWEB, that one puts it back. A second save
    ''' before a restore overwrites the first saved value.
    ''' </summary>
    Public Function ValorTemOriginalWEB() As Boolean
        Try
            UsarCLS.TemOriginalWEB = UsarCLS.TemWEB
            Return True
        Catch ex As Exception
        End Try
    End Function

    Public Function VoltaTemOriginalWEB() As Boolean
        Try
            UsarCLS.TemWEB = UsarCLS.TemOriginalWEB
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reads the table's items through Movimentacao_Seleciona_Cancela_F8_ECFR and passes each to
    ''' UsarECF.PreparaItemECF. The first item that fails closes the reader and connection, shows a
    ''' message and returns False. After all items pass, the consumption state is checked, and the
    ''' restaurant coupon is cancelled when UsarCLS.Retorno1 reads as zero.
    ''' </summary>
    Public Function LimpaMemoriaECFRestaurante(ByVal Mesa As String, ByVal ContadorInteiros As String, ByVal Encerrado As Boolean, ByVal ImprimirConferenciaProdutos As Boolean, ByVal RegimeEspecial As Boolean) As Boolean
        Dim contador As Integer = 1
        Dim cmd As SqlCommand
        Dim leitor As SqlDataReader
        Dim conexao As SqlConnection
        Try
            conexao = New SqlConnection(UsarCLS.ConexaoDados)
            cmd = New SqlCommand("Execute Movimentacao_Seleciona_Cancela_F8_ECFR " & UsarCLS.crtNumero(Mesa) & "," & UsarCLS.crtNumero(ContadorInteiros) & "," & UsarCLS.crtBooleano(Encerrado), conexao)
            conexao.Open()
            leitor = cmd.ExecuteReader()
            While leitor.Read()
                ' Code, quantity and price are passed as strings via CStr, and the mesa, store,
                ' state and printer settings come from the shared configuration.
                If UsarECF.PreparaItemECF(UsarCLS.Config_Perifericos_Modelo_ECF, Mesa, UsarCLS.ConfigLoja, CStr(leitor("Código Produto")), CStr(leitor("Quantidade")), CStr(leitor("Preço")), "0", "", UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, False, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, ImprimirConferenciaProdutos, RegimeEspecial, Nullo, Nullo, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, 0, 0, 0, False) Then
                    contador += 1
                Else
                    leitor.Close()
                    conexao.Close()
                    MsgBox("Este produto não foi registrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    Exit Function
                End If
            End While
            ' The reader and connection are closed before VerificaConsumoEncerrado and the cancel
            ' call, which receive the connection string and are not handed this connection.
            leitor.Close()
            conexao.Close()
            If Not UsarCLS.VerificaConsumoEncerrado(UsarCLS.ConexaoDados, Mesa, Encerrado) Then
                Return False
            End If
            ' AndAlso means the cancel is attempted only when Retorno1 is zero, and False is
            ' returned only if that cancel fails; any other Retorno1 value goes straight to True.
            If UsarCLS.CDbl2(UsarCLS.Retorno1) = 0 AndAlso Not UsarECF.CancelaCupomRestauranteECF(UsarCLS.Config_Perifericos_Modelo_ECF, Mesa, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ' Whichever of the reader and connection was created is closed before the message, and
            ' the function then returns False.
            If leitor IsNot Nothing Then leitor.Close()
            If conexao IsNot Nothing Then conexao.Close()
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Array.Clear sets every element back to its default while keeping the array length; if the
    ''' array is Nothing, the exception is swallowed by the empty Catch.
    ''' </summary>
    Public Sub ChequeArrayDeleta()
        Try
            Array.Clear(ChequeArray, 0, ChequeArray.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same clearing as ChequeArrayDeleta, for InfosCortesia.
    ''' </summary>
    Public Sub CortesiaArrayDeleta()
        Try
            Array.Clear(InfosCortesia, 0, InfosCortesia.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub FiadoArrayDeleta()
        Try
            Array.Clear(ArrayFiado, 0, ArrayFiado.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub CartaoArrayDeleta()
        Try
            Array.Clear(CartaoArray, 0, CartaoArray.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub TicketArrayDeleta()
        Try
            Array.Clear(InfosTicket, 0, InfosTicket.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both customer identifiers go back to VazioTxt rather than to an empty literal.
    ''' </summary>
    Public Sub ClienteResetTxt()
        Try
            ModuloClienteCodigo = VazioTxt
            ModuloClienteLoja = VazioTxt
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ArrayFracionadoClear()
        Try
            Array.Clear(ProdutoFracionado, 0, ProdutoFracionado.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The result depends on the global VariavelInputPadrao after the form closes, not on a form
    ''' property; an empty value means no input and returns False.
    ''' </summary>
    Public Function TelaInputDados(ByVal Tela As String, ByVal Zero As Boolean) As Boolean
        Dim frm As FRM_InputDados_Padrao
        UsarCLS.RotinaErro &= "_TelaInputDados"
        Try
            frm = New FRM_InputDados_Padrao
            frm.TelaTP = Tela
            frm.AceitaZero = Zero
            frm.ShowDialog()
            If VariavelInputPadrao = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only arzPagamento reaches the form; success is judged by nFuncaoSelecionada being non-empty
    ''' after the dialog closes.
    ''' </summary>
    Public Function TelaEscolheFuncao(ByVal arzOperacao As String, ByVal arzPagamento As Boolean) As Boolean
        Try
            Dim frm As New FRM_Escolhe_Funcao
            frm.ComPagamento = arzPagamento
            frm.ShowDialog()
            If nFuncaoSelecionada <> "" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Controle is late-bound, so DataRowCount and GetRowCellDisplayText are resolved at run time.
    ''' A row counts as marked when its "Marcar" column displays "Checked". Zero or one marked row
    ''' returns True, two or more show a message and return False. A missing member raises an
    ''' exception that the empty Catch turns into False.
    ''' </summary>
    Public Function VerificaUmaLojaSelecionada(ByVal Controle As Object) As Boolean
        Dim marcadas, i As Integer
        Try
            marcadas = 0
            For i = 0 To Controle.DataRowCount - 1
                If Controle.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    marcadas += 1
                End If
            Next
            If marcadas >= 2 Then
                MsgBox("É permitido apenas uma loja por vez.", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Exit Function
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sets a late-bound year control's range to the current year minus 50 through plus 50, 101
    ''' years in all, and shows the current year. The function never assigns a return value, so it
    ''' returns Nothing.
    ''' </summary>
    Public Function AjustaAno(ByVal Controle As Object) As Object
        Dim anoAtual, anoMinimo, anoMaximo As String
        Try
            anoAtual = CStr(Year(Now))
            anoMinimo = CStr(CDbl2(anoAtual) - 50)
            anoMaximo = CStr(CDbl2(anoAtual) + 50)
            Controle.Minimum = anoMinimo
            Controle.Maximum = anoMaximo
            Controle.Text = anoAtual
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Uses the FRM_Teclado default instance, so the label, operation and zero setting written here
    ''' stay on that instance between calls. The entered value is read back from
    ''' VariavelInputPadrao.
    ''' </summary>
    Public Function TelaTecladoInputPadrao(ByVal TextolblOperacao As String, ByVal OperacaoTeclado As String, ByVal AceitaZero As Boolean) As Boolean
        UsarCLS.RotinaErro = "TelaTecladoInputPadrao"
        Try
            FRM_Teclado.lblOperacao.Text = TextolblOperacao
            FRM_Teclado.OperacaoTeclado = OperacaoTeclado
            FRM_Teclado.AceitaZero = AceitaZero
            FRM_Teclado.ShowDialog()
            If VariavelInputPadrao <> "" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as TelaTecladoInputPadrao on the FRM_Query default instance. Errors only show a
    ''' message box and return False, with no error logging.
    ''' </summary>
    Public Function TecladoQwertyFuncao(ByVal Operacao As String) As Boolean
        Try
            FRM_Query.OperacaoTeclado = Operacao
            FRM_Query.ShowDialog()
            If VariavelInputPadrao <> "" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same launch sequence as TelaCadastroContasFinanceiras, with its own access screen name and
    ''' FRM_Transferencia_Estoques_Lojas as the form.
    ''' </summary>
    Public Function TelaTransferenciaEstoqueLojas(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        UsarCLS.RotinaErro = "TelaTransferenciaEstoqueLojas"
        Try
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If
            If PedeSenha Then
                If Not TelaPassword(False, "TRANSFERÊNCIA DE ESTOQUE ENTRE LOJAS", "Visualizar", True) Then
                    Return False
                End If
                If Not UsuarioTrocaLogado() Then
                    Return False
                End If
            End If
            If Not UsarCLS.ChecaDireitoAcesso("TRANSFERÊNCIA DE ESTOQUE ENTRE LOJAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If Not ValorTemOriginalWEB() Then
                Return False
            End If
            UsarCLS.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                Return False
            End If
            Dim frm As New FRM_Transferencia_Estoques_Lojas
            frm.Inserir = CBool(UsarCLS.Retorno1)
            frm.Gravar = CBool(UsarCLS.Retorno2)
            frm.Excluir = CBool(UsarCLS.Retorno3)
            frm.ShowDialog()
            If Not TrocaLojaPadrao() Then
                Return False
            End If
            If Not VoltaTemOriginalWEB() Then
                Return False
            End If
            If Not VoltaUsuarioLogado() Then
                Return False
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Module
