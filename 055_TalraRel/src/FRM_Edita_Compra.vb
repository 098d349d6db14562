' Lets the user correct the header data of a purchase order already recorded as delivered:
' supplier, invoice model, series, number and dates, freight and carrier. On Load, CarregaPedido
' reads the row for arzPedido in the configured store and fills the boxes, and the form closes if
' no row is found or the read fails. The OK button, or Enter in the vehicle plate box, runs
' CompraEdita, which checks the boxes in ValidaTxt, asks for confirmation and sends every value to
' UsarCLS.CompraEditaPedido. Supplier and carrier are picked through TelaEscolheItem, and the
' results are read back from UsarCLS.Retorno2 to Retorno5. The caller sets arzPedido before
' showing the form and can read arzEditou after it closes.
Option Strict Off
Option Explicit On

Public Class FRM_Edita_Compra

    ''' <summary>
    ''' Becomes True only after UsarCLS.CompraEditaPedido reports success, just before the form
    ''' closes. A caller can therefore read it after the form has closed to learn whether anything
    ''' was saved.
    ''' </summary>
    Public arzEditou As Boolean = False
    ''' <summary>
    ''' Order number to edit. It must be set before the form loads, because CarregaPedido uses it in
    ''' its query and CompraEdita and the invoice duplicate checks pass it on.
    ''' </summary>
    Public arzPedido As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' If loading fails, the form closes at once, so the user never sees a half-filled form.
    ''' LoadFrm reports its own errors, so this handler has nothing to show.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not LoadFrm() Then
                CloseFrm()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the result of CarregaPedido. If an exception is thrown, its message is shown and
    ''' False is returned, which makes the Load handler close the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        Dim Retorno As Boolean = False
        Try
            If Not CarregaPedido() Then
                Retorno = False
                Exit Function
            End If
            Retorno = True

        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
        Return Retorno
    End Function

    Private Sub CloseFrm()
        Try
            Me.Close()
        Catch Exc As Exception

        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFrm()
        Catch Exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the boxes from the first row that matches arzPedido and the configured store. Returns
    ''' False when no row matches, after showing a message, or when any step throws. Every column is
    ''' tested for DBNull first, so a null leaves that box as the designer set it.
    ''' </summary>
    Private Function CarregaPedido() As Boolean
        Dim Ret As Boolean = False
        Try
            Dim Ds As New DataSet
            ' The order number and the store are put into the SQL text through crtTexto. The query
            ' does not run through parameters.
            Ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & crtTexto(arzPedido) & " AND [Loja] = " & crtTexto(UsarCLS.ConfigLoja), UsarCLS.TemWEB)
            If Ds.Tables(0).Rows.Count = 0 Then
                MsgBox("Pedido (" & arzPedido & ") não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                ' The jump lands after Ret = True, so the function returns False and the Load
                ' handler closes the form.
                GoTo sai
            End If

            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Código Fonrnecedor")) Then txtCodigoFornecedor.Text = Ds.Tables(0).Rows(0).Item("Código Fonrnecedor")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Fornecedor")) Then txtFornecedor.Text = Ds.Tables(0).Rows(0).Item("Fornecedor")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Inscrição Estadual")) Then txtIEFornecedor.Text = Ds.Tables(0).Rows(0).Item("Inscrição Estadual")
            ' The state registration is placed in its box before AjustaFormato runs, because
            ' AjustaFormato reads that box. The CNPJ text is set only after the mask has been
            ' chosen.
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Inscrição Estadual")) Then AjustaFormato()
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("CGC Fornecedor")) Then txtCNPJFornecedor.Text = Ds.Tables(0).Rows(0).Item("CGC Fornecedor")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Estado")) Then txtUFFornecedor.Text = Ds.Tables(0).Rows(0).Item("Estado")

            '-------------------------------------------------
            'Nota
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Modelo NF")) Then txtModeloNota.Text = Ds.Tables(0).Rows(0).Item("Modelo NF")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Serie NF")) Then txtSerieNota.Text = Ds.Tables(0).Rows(0).Item("Serie NF")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("NF")) Then txtNumeroNotaFiscal.Text = Ds.Tables(0).Rows(0).Item("NF")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Data Entrega")) Then txtDataEntrada.Text = Ds.Tables(0).Rows(0).Item("Data Entrega")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Data Emissão")) Then txtDataEmissao.Text = Ds.Tables(0).Rows(0).Item("Data Emissão")

            '-------------------------------------------------
            'FRete
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Frete por Conta")) Then cbFreteporConta.SelectedIndex = Ds.Tables(0).Rows(0).Item("Frete por Conta")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Transportadora")) Then txtTransportadora.Text = Ds.Tables(0).Rows(0).Item("Transportadora")
            ' The carrier mask is chosen from the raw column value before the text is placed in
            ' the masked box, in the same order TransportadoraSelect uses.
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("CGC Transportadora")) Then AjustaFormato2(Ds.Tables(0).Rows(0).Item("CGC Transportadora"))
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("CGC Transportadora")) Then txtCNPJTransportadora.Text = Ds.Tables(0).Rows(0).Item("CGC Transportadora")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Estado Transportadora")) Then txtUFTransportadora.Text = Ds.Tables(0).Rows(0).Item("Estado Transportadora")
            If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Placa Veiculo")) Then txtPlacaVeiculo.Text = Ds.Tables(0).Rows(0).Item("Placa Veiculo")


            Ret = True
sai:
        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
        Return Ret
    End Function

    ''' <summary>
    ''' Switches the supplier document box between the CPF and CNPJ masks. The CPF mask is used only
    ''' when the state registration box, trimmed and upper-cased, reads exactly "PR". Any other
    ''' value, including an empty box, gives the CNPJ mask. ValidaTxt uses the same test to choose
    ''' between ValidaCPF and ValidaCNPJ.
    ''' </summary>
    Private Sub AjustaFormato()
        Try
            If UCase(Trim(txtIEFornecedor.Text)) = "PR" Then
                txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
            Else
                txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
            End If
        Catch Exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Chooses the carrier mask from the length of Texto. Under Option Strict Off, Trim turns the
    ''' length into a string, which is then compared with 14. For example, a 14-character value
    ''' gives the CPF mask and an 11-character value gives the CNPJ mask.
    ''' </summary>
    Private Sub AjustaFormato2(ByVal Texto As String)
        Try
            If Trim(Texto.Length) = 14 Then
                txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
            Else
                txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
            End If
        Catch Exc As Exception

        End Try
    End Sub

    Private Sub PbMenuOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOK.Click
        Try
            CompraEdita()
        Catch Exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates, confirms, then saves. Returns True only after a successful save, and in that case
    ''' it also sets arzEditou and closes the form. Any failure or a No answer leaves the form open
    ''' so the user can go on editing.
    ''' </summary>
    Private Function CompraEdita() As Boolean
        Dim Ret As Boolean = False
        Try
            If Not ValidaTxt() Then
                Ret = False
                Exit Function
            End If
            ' An empty title is passed here, unlike the other messages, which use
            ' UsarCLS.paf_nome.
            If MsgBox("Confirma a edição dos dados do pedido ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "") = MsgBoxResult.No Then
                Ret = False
                Exit Function
            End If

            ' The values go in as the raw box texts, plus the freight combo index and the loaded
            ' order and store. Any conversion or formatting is therefore left to
            ' CompraEditaPedido.
            If Not UsarCLS.CompraEditaPedido(UsarCLS.ConexaoDados, _
                                            UsarCLS.TemWEB, _
                                            arzPedido, _
                                            UsarCLS.ConfigLoja, _
                                            txtDataEntrada.Text, _
                                            txtFornecedor.Text, _
                                            txtNumeroNotaFiscal.Text, _
                                            txtDataEmissao.Text, _
                                            txtCodigoFornecedor.Text, _
                                            txtCNPJFornecedor.Text, _
                                            txtIEFornecedor.Text, _
                                            txtUFFornecedor.Text, _
                                            txtModeloNota.Text, _
                                            txtSerieNota.Text, _
                                            cbFreteporConta.SelectedIndex, _
                                            txtTransportadora.Text, _
                                            txtCNPJTransportadora.Text, _
                                            txtUFTransportadora.Text, _
                                            txtPlacaVeiculo.Text) Then
                Ret = False
                Exit Function
            End If

            Ret = True
            ' Set before Me.Close, so the flag already holds when the form's closing code runs.
            arzEditou = True
            Me.Close()
        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
        Return Ret
    End Function

    ''' <summary>
    ''' Checks the boxes in screen order and stops at the first failure. It shows a message and puts
    ''' the focus back on the box through LimpaeFoco. Ret is set True only when every check passes.
    ''' Some checks only warn: the user can answer Yes and go on.
    ''' </summary>
    Private Function ValidaTxt() As Boolean
        Dim Ret As Boolean = False
        Try


            If Trim(txtFornecedor.Text) = "" Then
                MsgBox("Fornecedor em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtFornecedor, False)
                Exit Function
            End If

            If Trim(txtModeloNota.Text) = "" Then
                MsgBox("Modelo da nota fiscal em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtModeloNota, False)
                Exit Function
            Else

                If IsNumeric(txtModeloNota.Text) = False Then
                    MsgBox("Apenas números são aceitos no modelo da nota fiscal !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtModeloNota, False)
                    Exit Function
                End If

                ' Only reached after IsNumeric has passed. The number is then compared against the
                ' accepted model list below.
                Dim arzModeloNota As Double = CDbl2(txtModeloNota.Text)

                ' Any model outside this list, such as 5, 12, 19, 23 or anything above 26, does
                ' not fail outright. It asks for confirmation, and DefaultButton2 makes No the
                ' default answer.
                If arzModeloNota <> 1 AndAlso _
                    arzModeloNota <> 2 AndAlso _
                    arzModeloNota <> 3 AndAlso _
                    arzModeloNota <> 4 AndAlso _
                    arzModeloNota <> 6 AndAlso _
                    arzModeloNota <> 7 AndAlso _
                    arzModeloNota <> 8 AndAlso _
                    arzModeloNota <> 9 AndAlso _
                    arzModeloNota <> 10 AndAlso _
                    arzModeloNota <> 11 AndAlso _
                    arzModeloNota <> 13 AndAlso _
                    arzModeloNota <> 14 AndAlso _
                    arzModeloNota <> 15 AndAlso _
                    arzModeloNota <> 16 AndAlso _
                    arzModeloNota <> 17 AndAlso _
                    arzModeloNota <> 18 AndAlso _
                    arzModeloNota <> 20 AndAlso _
                    arzModeloNota <> 21 AndAlso _
                    arzModeloNota <> 22 AndAlso _
                    arzModeloNota <> 24 AndAlso _
                    arzModeloNota <> 25 AndAlso _
                    arzModeloNota <> 26 Then

                    If MsgBox("O modelo da nota fiscal não é valido, deseja continuar ?" & Chr(13) & _
                              "Caso escolha SIM, lembre-se que isso poderá causar erros de validação na geração do SINTEGRA.", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(txtModeloNota, False)
                        Exit Function
                    End If

                End If

            End If

            ' A blank series only needs confirmation, but a series longer than 3 characters is
            ' always rejected.
            If Trim(txtSerieNota.Text) = "" Then
                If MsgBox("A série da nota fiscal está em branco, deseja continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtSerieNota, False)
                    Exit Function
                End If
            End If
            ' Counts the untrimmed text, so padding spaces also count toward the 3-character
            ' limit.
            If txtSerieNota.Text.Length > 3 Then
                MsgBox("Apenas 3 dígitos são aceitos na série da nota fiscal !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtSerieNota, False)
                Exit Function
            End If

            If Trim(txtNumeroNotaFiscal.Text) = "" Then
                MsgBox("Nota fiscal em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            Else

                If IsNumeric(txtNumeroNotaFiscal.Text) = False Then
                    MsgBox("Apenas números são aceitos no nº da nota fiscal !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtNumeroNotaFiscal, False)
                    Exit Function
                End If

                ' The length is checked after IsNumeric, on the raw text. For example, "1234567"
                ' is numeric but is rejected here for having 7 characters.
                If txtNumeroNotaFiscal.Text.Length > 6 Then
                    MsgBox("Apenas 6 dígitos são aceitos no nº da nota fiscal !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtNumeroNotaFiscal, False)
                    Exit Function
                End If

                ' Passes arzPedido along with the number, series, supplier document and store. A
                ' False result stops the validation and puts the focus back on the invoice number.
                If Not UsarCLS.CompraProcuraNF(UsarCLS.ConexaoDados, UsarCLS.TemWEB, txtNumeroNotaFiscal.Text, txtSerieNota.Text, txtCNPJFornecedor.Text, UsarCLS.ConfigLoja, arzPedido) Then
                    LimpaeFoco(txtNumeroNotaFiscal, False)
                    Exit Function
                End If

            End If

            If Trim(txtDataEmissao.Text) = "" Then
                MsgBox("Data de emissão em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataEmissao, False)
                Exit Function
            Else

                ' IsDate follows the current culture's date rules, so the accepted formats depend
                ' on the machine's regional settings.
                If IsDate(txtDataEmissao.Text) = False Then
                    MsgBox("Data de emissão inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtDataEmissao, False)
                    Exit Function
                End If

            End If

            If Trim(txtDataEntrada.Text) = "" Then
                MsgBox("Data de entrada em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataEntrada, False)
                Exit Function
            Else

                If IsDate(txtDataEntrada.Text) = False Then
                    MsgBox("Data de entrada inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtDataEntrada, False)
                    Exit Function
                End If

            End If

            ' The supplier document is required only when this setting reads "1". When it does,
            ' the same "PR" rule as AjustaFormato decides whether CPF or CNPJ validation runs.
            If UsarCLS.LeDadoArquivoIni("Sintegra", "FornecedorCNPJ", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" Then
                If Trim(txtCNPJFornecedor.Text) = "" Then
                    MsgBox("CNPJ ou CPF do fornecedor em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtCNPJFornecedor, False)
                    Exit Function
                Else

                    If UCase(Trim(txtIEFornecedor.Text)) = "PR" Then
                        If UsarCLS.ValidaCPF(txtCNPJFornecedor.Text) = False Then
                            MsgBox("CPF do fornecedor inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            LimpaeFoco(txtCNPJFornecedor, False)
                            Exit Function
                        End If
                    Else
                        If UsarCLS.ValidaCNPJ(txtCNPJFornecedor.Text) = False Then
                            MsgBox("CNPJ do fornecedor inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            LimpaeFoco(txtCNPJFornecedor, False)
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' Also controlled by a setting: the state registration is required only when the flag
            ' reads "1".
            If UsarCLS.LeDadoArquivoIni("Sintegra", "FornecedorInscricao", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" Then
                If Trim(txtIEFornecedor.Text) = "" Then
                    MsgBox("Inscrição estadual do fornecedor em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtIEFornecedor, False)
                    Exit Function
                End If
            End If

            Ret = True
        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
        Return Ret
    End Function

    ''' <summary>
    ''' Enter in the last box saves the order directly, through the same path as the OK button.
    ''' </summary>
    Private Sub txtPlacaVeiculo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlacaVeiculo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CompraEdita()
                e.Handled = False
                Exit Sub
            End If
        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter opens the supplier picker only while the name box is empty, and F2 opens it at any
    ''' time. Backspace or Delete clears all the supplier boxes together, so code, name, document,
    ''' registration and state always come from one pick.
    ''' </summary>
    Private Sub txtFornecedor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown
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

            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                CancelaTxtFORN()
                e.Handled = False
                Exit Sub
            End If
        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' VazioTxt is the value used to clear the supplier boxes. TransportadoraSelect and
    ''' CancelaTxtTRANSP use it the same way for the carrier boxes.
    ''' </summary>
    Private Sub CancelaTxtFORN()
        Try
            txtCodigoFornecedor.Text = VazioTxt
            txtFornecedor.Text = VazioTxt
            txtCNPJFornecedor.Text = VazioTxt
            txtIEFornecedor.Text = VazioTxt
            txtUFFornecedor.Text = VazioTxt

        Catch Exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The shared return fields are cleared first. If TelaEscolheItem does not refill them, the
    ''' boxes then get VazioTxt rather than values left over from an earlier lookup. After the pick,
    ''' Retorno2 holds the code, Retorno3 the document, Retorno4 the state registration and Retorno5
    ''' the state.
    ''' </summary>
    Private Sub FornecedorSelect()
        Try
            UsarCLS.Retorno2 = VazioTxt
            UsarCLS.Retorno3 = VazioTxt
            UsarCLS.Retorno4 = VazioTxt
            UsarCLS.Retorno5 = VazioTxt

            TelaEscolheItem("Fornecedor", txtFornecedor, "")

            txtCodigoFornecedor.Text = UsarCLS.Retorno2
            txtIEFornecedor.Text = UsarCLS.Retorno4
            ' Must run after the state registration is set and before the document text is
            ' written, so that the right mask is in place when the value arrives.
            AjustaFormato()
            txtCNPJFornecedor.Text = UsarCLS.Retorno3
            txtUFFornecedor.Text = UsarCLS.Retorno5


        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key handling as the supplier box: Enter opens the picker when the box is empty, F2
    ''' always opens it, and Backspace or Delete clears the carrier boxes.
    ''' </summary>
    Private Sub txtTransportadora_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransportadora.KeyDown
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

            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                CancelaTxtTRANSP()
                e.Handled = False
                Exit Sub
            End If
        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
    End Sub

    Private Sub CancelaTxtTRANSP()
        Try
            txtTransportadora.Text = VazioTxt
            txtCNPJTransportadora.Text = VazioTxt
            txtUFTransportadora.Text = VazioTxt

        Catch Exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the same "Fornecedor" picker as FornecedorSelect, but fills the carrier boxes. Only
    ''' Retorno3 and Retorno5 are used, and the mask is chosen before the document text is assigned.
    ''' </summary>
    Private Sub TransportadoraSelect()
        Try
            UsarCLS.Retorno2 = VazioTxt
            UsarCLS.Retorno3 = VazioTxt
            UsarCLS.Retorno4 = VazioTxt
            UsarCLS.Retorno5 = VazioTxt


            TelaEscolheItem("Fornecedor", txtTransportadora, "")

            AjustaFormato2(UsarCLS.Retorno3)

            txtCNPJTransportadora.Text = UsarCLS.Retorno3
            txtUFTransportadora.Text = UsarCLS.Retorno5


        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
    End Sub

    Private Sub cbFreteporConta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbFreteporConta.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter in the freight combo moves the focus to the next control, as Tab would.
                SendKeys.Send("{Tab}")
                e.Handled = False
                Exit Sub
            End If
        Catch Exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter rejects an empty invoice number. With UsarCLS.TemWEB set, it moves straight to the
    ''' entry date without the duplicate check. Otherwise, it runs CompraProcuraNF and moves on only
    ''' if that returns True. ValidaTxt repeats the check at save time in both cases.
    ''' </summary>
    Private Sub txtNumeroNotaFiscal_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroNotaFiscal.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Trim(txtNumeroNotaFiscal.Text) = "" Then
                    MsgBox("Nota fiscal obrigatória !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtNumeroNotaFiscal, False)
                    e.Handled = False
                    Exit Sub
                Else
                    If UsarCLS.TemWEB Then
                        LimpaeFoco(txtDataEntrada, False)
                        e.Handled = False
                        Exit Sub
                    Else
                        If UsarCLS.CompraProcuraNF(UsarCLS.ConexaoDados, UsarCLS.TemWEB, txtNumeroNotaFiscal.Text, txtSerieNota.Text, txtCNPJFornecedor.Text, UsarCLS.ConfigLoja, arzPedido) Then
                            LimpaeFoco(txtDataEntrada, False)
                            e.Handled = False
                            Exit Sub
                        Else
                            LimpaeFoco(txtNumeroNotaFiscal, False)
                            e.Handled = False
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Catch Exc As Exception
            MsgBox(Exc.Message)
        End Try
    End Sub
End Class
