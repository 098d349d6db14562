' Shows one delivered purchase order for the current store so the user can edit its supplier,
' invoice, freight and carrier data, then saves the changes. On load, LoadFrm calls CarregaPedido,
' which reads the order row into the controls; if that fails the form closes. The freight combo is
' filled with the Vigencia_Campos_SPED codes in force at the issue date, and the stored freight
' code is turned back into its description to select it. Saving runs CompraEdita → ValidaTxt →
' confirmation → ComCLS.CompraEditaPedido. Supplier and carrier pickers return their data through
' ComCLS.Retorno2 to Retorno5, which are cleared before each pick.
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.ClasseManipulaArquivoIni
Imports ClassesDraveDex.Configuracoes
Imports FuncoesDados.ComCLS
Imports FuncoesDados
Imports System.Data.SqlClient
Public Class FRM_Edita_Compra
    ''' <summary>
    ''' Becomes True only after CompraEditaPedido succeeds, just before the form closes, so a caller
    ''' can read it afterwards to learn whether the order was changed.
    ''' </summary>
    Public arzEditou As Boolean = False
    ''' <summary>
    ''' Code/description pair used as a combo item; the combo binds by the property names getTipo
    ''' and getId, so renaming those properties breaks DisplayMember and ValueMember.
    ''' </summary>
    Protected Structure TipoItem
        Private NomeTipo As String
        Private Id As String
        ''' <summary>
        ''' Argument order is id first, then description; PreencheCbFrete passes Valor as the id and
        ''' Descricao as the name.
        ''' </summary>
        Public Sub New(ByVal idIt As String, ByVal tipoIt As String)
            NomeTipo = tipoIt
            Id = idIt
        End Sub
        Public ReadOnly Property getTipo() As String
            Get
                Return NomeTipo
            End Get
        End Property
        Public ReadOnly Property getId() As String
            Get
                Return Id
            End Get
        End Property
    End Structure
    Public Sub New()
        InitializeComponent()
    End Sub
#Region "Variáveis declaradas para receber valores"
    ''' <summary>
    ''' Must be set before the form is shown, because CarregaPedido, both CompraProcuraNF calls and
    ''' the save all use it to find the order.
    ''' </summary>
    Public arzPedido As String
#End Region
    ''' <summary>
    ''' Any False from LoadFrm closes the form at once; exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If LoadFrm() = False Then
                CloseFrm()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when CarregaPedido succeeds; an exception is shown and leaves the result
    ''' False.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            If CarregaPedido() = False Then
                LoadFrm = False
                Exit Function
            End If
            LoadFrm = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The subquery picks the most recent Vigencia not later than dataVigencia for the given
    ''' Registro and Campo, and the outer query returns the rows carrying that Vigencia. For
    ''' example, with Vigencia values A &lt; B &lt; C and dataVigencia between B and C, rows with B
    ''' are read. The result is True only when at least one item was added; an exception leaves it
    ''' False.
    ''' </summary>
    Private Function PreencheCbFrete(ByVal listaFrete As ArrayList, ByVal dataVigencia As Date, ByVal Registro As String, ByVal Campo As String) As Boolean
        Try
            'Descobrir formato frete
            Dim RetornoSqlDataReader As SqlDataReader
            PreencheCbFrete = False

            Using SqlConnection1 As New SqlClient.SqlConnection(Config.ConexaoDados)
                Dim SqlCommand1 As New SqlClient.SqlCommand("SELECT * FROM [Vigencia_Campos_SPED] WHERE Vigencia = (SELECT TOP 1 [Vigencia] FROM [Vigencia_Campos_SPED] WHERE [Vigencia] <= " & C_dateCampo(dataVigencia) & " AND Registro = " & C_strCampo(Registro, False, 1, False) & " AND Campo = " & C_strCampo(Campo, False, 1, False) & " ORDER BY Vigencia DESC)", SqlConnection1)

                SqlConnection1.Open()
                RetornoSqlDataReader = SqlCommand1.ExecuteReader

                While RetornoSqlDataReader.Read
                    ' Rows lacking either Valor or Descricao are skipped, so every item in the
                    ' list has both parts.
                    If IsDBNull(RetornoSqlDataReader.Item("Valor")) = False And IsDBNull(RetornoSqlDataReader.Item("Descricao")) = False Then
                        listaFrete.Add(New TipoItem(RetornoSqlDataReader.Item("Valor"), RetornoSqlDataReader.Item("Descricao")))
                    End If
                End While
                ' An empty list makes the caller leave the combo unbound.
                If listaFrete.Count = 0 Then
                    PreencheCbFrete = False
                    Exit Function
                End If

                PreencheCbFrete = True
            End Using
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Uses the same Vigencia lookup but keeps only rows whose VALOR equals indice, and returns the
    ''' Descricao of the last such row. It returns "" when nothing matches or an exception occurs.
    ''' </summary>
    Private Function SelecionaCbFrete(ByVal dataVigencia As Date, ByVal Registro As String, ByVal Campo As String, ByVal indice As String) As String
        Try
            'Descobrir formato frete
            Dim RetornoSqlDataReader As SqlDataReader
            SelecionaCbFrete = ""

            Using SqlConnection1 As New SqlClient.SqlConnection(Config.ConexaoDados)
                Dim SqlCommand1 As New SqlClient.SqlCommand("SELECT * FROM [Vigencia_Campos_SPED] WHERE Vigencia = (SELECT TOP 1 [Vigencia] FROM [Vigencia_Campos_SPED] WHERE [Vigencia] <= " & C_dateCampo(dataVigencia) & " AND Registro = " & C_strCampo(Registro, False, 1, False) & " AND Campo = " & C_strCampo(Campo, False, 1, False) & " ORDER BY Vigencia DESC) AND VALOR = @indice", SqlConnection1)
                SqlCommand1.Parameters.AddWithValue("@indice", indice)

                SqlConnection1.Open()
                RetornoSqlDataReader = SqlCommand1.ExecuteReader

                While RetornoSqlDataReader.Read
                    If IsDBNull(RetornoSqlDataReader.Item("Descricao")) = False Then
                        SelecionaCbFrete = RetornoSqlDataReader.Item("Descricao")

                    End If
                End While
            End Using
        Catch ex As Exception

        End Try
    End Function
    Private Sub CloseFrm()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

#Region "Preencher informações"

    ''' <summary>
    ''' Reads the first row matching the order number and store, copies each non-null column into
    ''' its control, and leaves null columns' controls untouched. Returns False when no row is found
    ''' (after a message) or when any step throws.
    ''' </summary>
    Private Function CarregaPedido() As Boolean
        CarregaPedido = False
        Try
            Dim dssPedidos As New DataSet
            dssPedidos = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & crtTexto(Me.arzPedido) & " AND [Loja] = " & crtTexto(ConfigLoja), Config.TemWEB, True)
            If dssPedidos.Tables(0).Rows.Count = 0 Then
                MsgBox("Pedido (" & Me.arzPedido & ") não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Código Fonrnecedor")) = False Then
                txtCodigoFornecedor.Text = dssPedidos.Tables(0).Rows(0).Item("Código Fonrnecedor")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Fornecedor")) = False Then
                txtFornecedor.Text = dssPedidos.Tables(0).Rows(0).Item("Fornecedor")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Inscrição Estadual")) = False Then
                txtIEFornecedor.Text = dssPedidos.Tables(0).Rows(0).Item("Inscrição Estadual")
            End If
            ' AjustaFormato reads txtIEFornecedor, so it runs after the IE is written and before
            ' the CNPJ text is assigned.
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Inscrição Estadual")) = False Then
                AjustaFormato()
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("CGC Fornecedor")) = False Then
                txtCNPJFornecedor.Text = dssPedidos.Tables(0).Rows(0).Item("CGC Fornecedor")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Estado")) = False Then
                txtUFFornecedor.Text = dssPedidos.Tables(0).Rows(0).Item("Estado")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Modelo NF")) = False Then
                txtModeloNota.Text = dssPedidos.Tables(0).Rows(0).Item("Modelo NF")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Serie NF")) = False Then
                txtSerieNota.Text = dssPedidos.Tables(0).Rows(0).Item("Serie NF")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("NF")) = False Then
                txtNumeroNotaFiscal.Text = dssPedidos.Tables(0).Rows(0).Item("NF")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Data Entrega")) = False Then
                txtDataEntrada.Text = dssPedidos.Tables(0).Rows(0).Item("Data Entrega")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Data Emissão")) = False Then
                txtDataEmissao.Text = dssPedidos.Tables(0).Rows(0).Item("Data Emissão")
            End If

            Dim listaFrete As New ArrayList

            ' If txtDataEmissao does not hold a date, ToDateTime throws, the Catch shows the
            ' message and CarregaPedido returns False, which closes the form.
            If PreencheCbFrete(listaFrete, Convert.ToDateTime(txtDataEmissao.Text), "C100", "IND_FRT") = True Then
                With Me.cbFreteporConta
                    .DataSource = listaFrete
                    ' The combo shows each TipoItem's description, and SelectedValue yields its
                    ' Valor code, which CompraEdita sends when saving.
                    .DisplayMember = "getTipo"
                    .ValueMember = "getId"
                End With
            End If

            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Frete por Conta")) = False Then
                ' The stored freight value is a Valor code. SelecionaCbFrete maps it to its
                ' description, using Data Entrega rather than the issue date, and FindStringExact
                ' finds the item with that exact text. For example, a stored code whose
                ' description is D selects the item showing D; "" or an unmatched text gives -1,
                ' leaving nothing selected. A null Data Entrega makes Convert.ToDateTime throw,
                ' ending in the Catch.
                cbFreteporConta.SelectedIndex = cbFreteporConta.FindStringExact(SelecionaCbFrete(Convert.ToDateTime(dssPedidos.Tables(0).Rows(0).Item("Data Entrega")), "C100", "IND_FRT", dssPedidos.Tables(0).Rows(0).Item("Frete por Conta")))
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Transportadora")) = False Then
                txtTransportadora.Text = dssPedidos.Tables(0).Rows(0).Item("Transportadora")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("CGC Transportadora")) = False Then
                ' The format is set from the raw value before the text is written, the same order
                ' used for the supplier.
                AjustaFormato2(dssPedidos.Tables(0).Rows(0).Item("CGC Transportadora"))
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("CGC Transportadora")) = False Then
                txtCNPJTransportadora.Text = dssPedidos.Tables(0).Rows(0).Item("CGC Transportadora")
            End If
            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Estado Transportadora")) = False Then
                txtUFTransportadora.Text = dssPedidos.Tables(0).Rows(0).Item("Estado Transportadora")
            End If

            If IsDBNull(dssPedidos.Tables(0).Rows(0).Item("Placa Veiculo")) = False Then
                txtPlacaVeiculo.Text = dssPedidos.Tables(0).Rows(0).Item("Placa Veiculo")
            End If
            CarregaPedido = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' An IE field holding "PR" (trimmed, any case) selects CPF formatting for the supplier
    ''' document, anything else CNPJ; ValidaTxt uses the same rule to choose CPF or CNPJ validation.
    ''' </summary>
    Private Sub AjustaFormato()
        Try
            If UCase(Trim(txtIEFornecedor.Text)) = "PR" Then
                txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
            Else
                txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub AjustaFormato2(ByVal Texto As String)
        Try
            ' Only the text length decides: exactly 14 characters selects CPF, any other length
            ' CNPJ. For example, a 14-character value gives CPF and an 18-character value gives
            ' CNPJ.
            If CDbl(Trim(Texto.Length)) = 14 Then
                txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
            Else
                txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Edita Pedido"
    ''' <summary>
    ''' Returns False and keeps the form open when validation fails, the user declines, or
    ''' CompraEditaPedido returns False; on success it sets arzEditou and closes the form itself.
    ''' </summary>
    Private Function CompraEdita() As Boolean
        CompraEdita = False
        Try
            If ValidaTxt() = False Then
                CompraEdita = False
                Exit Function
            End If
            ' Answering No keeps the form open with the edits intact.
            If MsgBox("Confirma a edição dos dados do pedido ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                CompraEdita = False
                Exit Function
            End If

            ' Freight is sent as cbFreteporConta.SelectedValue, the Valor held in getId of the
            ' selected item.
            If ComCLS.CompraEditaPedido(Config.ConexaoDados, Config.TemWEB, Me.arzPedido, ConfigLoja, txtDataEntrada.Text, txtFornecedor.Text, txtNumeroNotaFiscal.Text, txtDataEmissao.Text, txtCodigoFornecedor.Text, txtCNPJFornecedor.Text, txtIEFornecedor.Text, txtUFFornecedor.Text, txtModeloNota.Text, txtSerieNota.Text, cbFreteporConta.SelectedValue, txtTransportadora.Text, txtCNPJTransportadora.Text, txtUFTransportadora.Text, txtPlacaVeiculo.Text) = False Then
                CompraEdita = False
                Exit Function
            End If
            CompraEdita = True
            arzEditou = True
            ' Close comes after arzEditou is set, so the flag is already True when the caller
            ' regains control.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


#End Region

#Region "Validar Cadastro"

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message (except for
    ''' the NF lookup) and focuses the offending field through LimpaeFoco. Returns True only when
    ''' every check passes; an exception is shown and leaves False.
    ''' </summary>
    Private Function ValidaTxt() As Boolean
        ValidaTxt = False
        Try
            If Trim(txtFornecedor.Text) = "" Then
                MsgBox("Fornecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtFornecedor, False)
                Exit Function
            End If
            If Trim(txtSerieNota.Text) = "" Then
                ' A blank series is allowed only if the user confirms; DefaultButton2 makes No the
                ' default answer.
                If MsgBox("A série da nota fiscal está em branco, deseja continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                    FuncoesDados.LimpaeFoco(txtSerieNota, False)
                    Exit Function
                End If
            End If
            ' The length is taken on the untrimmed text, so spaces count: " 12 " has length 4 and
            ' is rejected.
            If txtSerieNota.Text.Length > 3 Then
                MsgBox("Apenas 3 dígitos são aceitos na série da nota fiscal !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtSerieNota, False)
                Exit Function
            End If
            If Trim(txtNumeroNotaFiscal.Text) = "" Then
                MsgBox("Nota fiscal em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            End If
            If IsNumeric(txtNumeroNotaFiscal.Text) = False Then
                MsgBox("Apenas números são aceitos no nº da nota fiscal !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            End If
            ' Counts characters, not value: "123456" passes and "1234567" is rejected.
            If txtNumeroNotaFiscal.Text.Length > 6 Then
                MsgBox("Apenas 6 dígitos são aceitos no nº da nota fiscal !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            End If
            ' Runs only after the number is known to be non-empty, numeric and at most 6
            ' characters; it also receives the series, supplier CNPJ, store and current order
            ' number. False stops validation with focus on the NF field and no message here.
            If ComCLS.CompraProcuraNF(Config.ConexaoDados, Config.TemWEB, txtNumeroNotaFiscal.Text, txtSerieNota.Text, txtCNPJFornecedor.Text, ConfigLoja, Me.arzPedido) = False Then
                FuncoesDados.LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            End If
            If Trim(txtDataEmissao.Text) = "" Then
                MsgBox("Data de emissão em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataEmissao, False)
                Exit Function
            End If
            If IsDate(txtDataEmissao.Text) = False Then
                MsgBox("Data de emissão inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataEmissao, False)
                Exit Function
            End If
            If Trim(txtDataEntrada.Text) = "" Then
                MsgBox("Data de entrada em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataEntrada, False)
                Exit Function
            End If
            If IsDate(txtDataEntrada.Text) = False Then
                MsgBox("Data de entrada inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataEntrada, False)
                Exit Function
            End If
            ' The supplier document becomes mandatory only when this INI setting reads "1"; "PR"
            ' in the IE field then selects CPF validation instead of CNPJ, matching AjustaFormato.
            If Config.LeDadoArquivoIni("Sintegra", "FornecedorCNPJ", "0", "C:\Ms\Dravedex\Dravedex.ini") = "1" Then
                If Trim(txtCNPJFornecedor.Text) = "" Then
                    MsgBox("CNPJ ou CPF do fornecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtCNPJFornecedor, False)
                    Exit Function
                Else
                    If Trim(UCase(txtIEFornecedor.Text)) = "PR" Then
                        If Not ComCLS.ValidaCPF(txtCNPJFornecedor.Text) Then
                            MsgBox("CPF do fornecedor inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            FuncoesDados.LimpaeFoco(txtCNPJFornecedor, False)
                            Exit Function
                        End If
                    Else
                        If Not ComCLS.ValidaCNPJ(txtCNPJFornecedor.Text) Then
                            MsgBox("CNPJ do fornecedor inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            FuncoesDados.LimpaeFoco(txtCNPJFornecedor, False)
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' The IE becomes mandatory only when this INI setting reads "1".
            If Config.LeDadoArquivoIni("Sintegra", "FornecedorInscricao", "0", "C:\Ms\Dravedex\Dravedex.ini") = "1" Then
                If Trim(txtIEFornecedor.Text) = "" Then
                    MsgBox("Inscrição estadual do fornecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtIEFornecedor, False)
                    Exit Function
                End If
            End If
            ValidaTxt = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Enter in the vehicle plate field runs the whole save path, the same as the OK button.
    ''' </summary>
    Private Sub txtPlacaVeiculo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlacaVeiculo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CompraEdita()
                e.Handled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on an empty name or F2 opens the supplier picker. Backspace or Delete clears the name
    ''' together with the code, CNPJ, IE and UF, so no detail from a previous supplier remains.
    ''' Handled stays False, so the key still reaches the control.
    ''' </summary>
    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtFornecedor.Text = "" Then
                FornecedorSelect()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                FornecedorSelect()
                e.Handled = False
                Exit Sub
            End If
            If (e.KeyCode = Keys.Back) Or (e.KeyCode = Keys.Delete) Then
                CancelaTxtFORN()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CancelaTxtFORN()
        Try
            txtCodigoFornecedor.Text = VazioTxt
            txtFornecedor.Text = VazioTxt
            txtCNPJFornecedor.Text = VazioTxt
            txtIEFornecedor.Text = VazioTxt
            txtUFFornecedor.Text = VazioTxt
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The Retorno fields are cleared first, so a pick that returns nothing leaves empty fields
    ''' rather than data from an earlier lookup. Retorno2 is the code, Retorno3 the CNPJ, Retorno4
    ''' the IE and Retorno5 the UF. AjustaFormato runs after the IE is set and before the CNPJ, so
    ''' the format follows the new IE.
    ''' </summary>
    Private Sub FornecedorSelect()
        Try
            ComCLS.Retorno2 = VazioTxt
            ComCLS.Retorno3 = VazioTxt
            ComCLS.Retorno4 = VazioTxt
            ComCLS.Retorno5 = VazioTxt
            TelaEscolheItem("Fornecedor", txtFornecedor, "", True, "", "")
            txtCodigoFornecedor.Text = ComCLS.Retorno2
            txtIEFornecedor.Text = ComCLS.Retorno4
            AjustaFormato()
            txtCNPJFornecedor.Text = ComCLS.Retorno3
            txtUFFornecedor.Text = ComCLS.Retorno5
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same key rules as the supplier field: Enter on an empty name or F2 opens the picker, and
    ''' Backspace or Delete clears the carrier name, CNPJ and UF together.
    ''' </summary>
    Private Sub txtTransportadora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransportadora.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtTransportadora.Text = "" Then
                TransportadoraSelect()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                TransportadoraSelect()
                e.Handled = False
                Exit Sub
            End If
            If (e.KeyCode = Keys.Back) Or (e.KeyCode = Keys.Delete) Then
                CancelaTxtTRANSP()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CancelaTxtTRANSP()
        Try
            txtTransportadora.Text = VazioTxt
            txtCNPJTransportadora.Text = VazioTxt
            txtUFTransportadora.Text = VazioTxt
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the same "Fornecedor" list as the supplier picker, writing the chosen name into
    ''' txtTransportadora; only the CNPJ (Retorno3) and UF (Retorno5) are read back. The CNPJ format
    ''' is chosen from its length before the text is set.
    ''' </summary>
    Private Sub TransportadoraSelect()
        Try
            ComCLS.Retorno2 = VazioTxt
            ComCLS.Retorno3 = VazioTxt
            ComCLS.Retorno4 = VazioTxt
            ComCLS.Retorno5 = VazioTxt
            TelaEscolheItem("Fornecedor", txtTransportadora, "", True, "", "")

            AjustaFormato2(ComCLS.Retorno3)
            txtCNPJTransportadora.Text = ComCLS.Retorno3
            txtUFTransportadora.Text = ComCLS.Retorno5
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves to the next control by sending Tab.
    ''' </summary>
    Private Sub cbFreteporConta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbFreteporConta.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter on an empty number shows a message and keeps focus. When TemWEB is True, the duplicate
    ''' lookup is skipped and focus moves to the entry date. Otherwise CompraProcuraNF decides: True
    ''' moves on, False returns focus to the number. ValidaTxt repeats the lookup on save regardless
    ''' of TemWEB.
    ''' </summary>
    Private Sub txtNumeroNotaFiscal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroNotaFiscal.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Trim(txtNumeroNotaFiscal.Text) = "" Then
                    MsgBox("Nota fiscal obrigatória !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtNumeroNotaFiscal, False)
                    e.Handled = False
                    Exit Sub
                End If
                If Config.TemWEB = True Then
                    FuncoesDados.LimpaeFoco(txtDataEntrada, False)
                    e.Handled = False
                    Exit Sub
                End If

                If ComCLS.CompraProcuraNF(Config.ConexaoDados, Config.TemWEB, txtNumeroNotaFiscal.Text, txtSerieNota.Text, txtCNPJFornecedor.Text, ConfigLoja, Me.arzPedido) = True Then
                    FuncoesDados.LimpaeFoco(txtDataEntrada, False)
                    e.Handled = False
                    Exit Sub
                Else
                    FuncoesDados.LimpaeFoco(txtNumeroNotaFiscal, False)
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Botoes"

    ''' <summary>
    ''' Closes without saving, so arzEditou stays False.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFrm()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' CompraEdita's result is ignored because it shows its own messages and closes the form on
    ''' success.
    ''' </summary>
    Private Sub btnMenuOK_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOK.ItemClick
        Try
            CompraEdita()
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
